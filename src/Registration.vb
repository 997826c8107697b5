Imports PrayerMachine.PrayerMachineLibrary
Public Class Registration
    ''' <summary>
    ''' Name and Company are read from the Registration key once, when the object is built; the
    ''' setters update the field and the store together, and the getters never re-read the store.
    ''' </summary>
    Private pmkey As New PMConfig

    Private r_Name As String = CStr(pmkey.Registration.GetValue("Name"))

    Private r_Company As String = CStr(pmkey.Registration.GetValue("Company"))

    Property Name As String
        Get
            Return r_Name
        End Get
        Set(ByVal value As String)
            r_Name = value
            pmkey.Registration.SetValue("Name", r_Name)
        End Set
    End Property

    Property Company As String
        Get
            Return r_Company
        End Get
        Set(ByVal value As String)
            r_Company = value
            pmkey.Registration.SetValue("Company", r_Company)
        End Set
    End Property

End Class
