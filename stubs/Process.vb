' Stand-in for the desktop's hand-off of a web address to the browser. Debian's Mono 6.8 no longer
' passes an address given to Process.Start on to xdg-open (it throws "Cannot find the specified
' file"), so BuyClick and GoBuy would end the program. This class in the program's root namespace,
' where VB finds it before System.Diagnostics.Process, holds only the member they call and hands
' the address to xdg-open itself.
Public Class Process
    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start("xdg-open", fileName)
    End Function
End Class
