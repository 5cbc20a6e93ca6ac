Public Class ClsTerminalServices
    ''' <summary>
    ''' True when the program runs in a terminal-server (thin client) session.
    ''' </summary>
    Public Shared Function IsTerminalServices() As Boolean
        Return SystemInformation.TerminalServerSession
    End Function
End Class
