''' <summary>
''' The notepad's Find dialog: the text, Match case (CheckBox1) and the direction. Find closes it
''' with DialogResult.OK and Cancel with DialogResult.Cancel; PMbook reads the fields afterwards.
''' </summary>
Public Class findDialog
End Class
