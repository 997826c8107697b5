''' <summary>
''' The notepad's Replace dialog: the text to find, its replacement, Match case (CheckBox1) and the
''' direction. Find Next closes it with DialogResult.OK, Replace with DialogResult.Yes and Cancel
''' with DialogResult.Cancel; PMbook reads the fields afterwards.
''' </summary>
Public Class FindReplace
End Class
