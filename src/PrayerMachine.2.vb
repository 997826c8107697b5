Imports System.Data.DataSet
Partial Public Class PrayerMachine

    Inherits System.Windows.Forms.Form
End Class
