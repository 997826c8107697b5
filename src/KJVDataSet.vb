''' <summary>
''' Holds the Bible text: PMDBLib.kjvdbclass.smDataAdapter fills its table "BibleTable" with every
''' verse in Bible order, read by column position: 0 book number, 1 book name, 2 chapter, 3 verse,
''' 4 text.
''' </summary>
Public Class KJVDataSet
    Inherits DataSet
End Class
