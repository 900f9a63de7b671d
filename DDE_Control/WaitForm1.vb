''' <summary>
''' The wait form the connection assistant's SplashScreenManager shows while Connect runs.
''' </summary>
Public Class WaitForm1
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetCaption("Please Wait")
        SetDescription("Connecting to the instrument ...")
    End Sub
End Class
