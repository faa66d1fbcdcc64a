' Stand-in for the host program that opens the library, which can't be had: it only creates the
' library's main window and runs it. App.config holds the settings that the host hands on.
Module Program
    Sub Main()
        System.Windows.Forms.Application.Run(New StatisticLibrary.Forms.frmMain())
    End Sub
End Module
