''' <summary>
''' StartupUri in Application.xaml opens the main window, so no startup code is needed here.
''' </summary>
Public Class Application

    ' Application-level events, such as Startup, Exit, and DispatcherUnhandledException
    ' can be handled in this file.

End Class
