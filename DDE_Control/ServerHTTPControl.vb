Imports System.Globalization
Imports System.Net
Imports System.Threading

Namespace Bend.Util
    ''' <summary>
    ''' Small HTTP server on this machine (http://127.0.0.1:port/) through which another program sets
    ''' the rate of a channel of the instrument being controlled (CGV.GetCurrentEmulator):
    '''   GET /rate?ch=0&amp;rate=1000
    ''' writes Channel(ch).TimeConfiguration.Rate, clamped to the model's PARAM_RATE range, sends it
    ''' with Update_Time and answers 200 with the rate applied as plain text. A rate that is not a
    ''' non-negative number answers 400, an unknown channel 404, any other path 404.
    ''' </summary>
    Public Class ServerHTTPControl
        Private listener As HttpListener
        Private worker As Thread
        ''' <summary>
        ''' Requests are served one at a time on the listener thread; the lock also keeps two servers
        ''' from writing the configuration at once.
        ''' </summary>
        Private Shared ReadOnly UpdateLock As New Object

        Public Sub Start(port As Integer)
            listener = New HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            Try
                listener.Start()
            Catch ex As Exception
                listener = Nothing
                MsgBox("Unable to start the server on port " & port & ": " & ex.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try
            worker = New Thread(AddressOf Listen)
            worker.IsBackground = True
            worker.Start()
        End Sub

        ''' <summary>
        ''' Stops listening and frees the port; a server that never started does nothing.
        ''' </summary>
        Public Sub StopServer()
            If IsNothing(listener) Then Exit Sub
            listener.Close()
            worker.Join(2000)
            listener = Nothing
        End Sub

        Private Sub Listen()
            Dim server As HttpListener = listener
            While server.IsListening
                Dim context As HttpListenerContext
                Try
                    context = server.GetContext()
                Catch ex As Exception
                    ' Close makes the pending GetContext throw: the server has stopped.
                    Exit While
                End Try
                Try
                    Dim status As Integer
                    Dim answer As String = HandleRequest(context.Request, status)
                    Dim body() As Byte = System.Text.Encoding.UTF8.GetBytes(answer & vbLf)
                    context.Response.StatusCode = status
                    context.Response.ContentType = "text/plain"
                    context.Response.ContentLength64 = body.Length
                    context.Response.OutputStream.Write(body, 0, body.Length)
                    context.Response.Close()
                Catch ex As Exception
                    ' A client that went away does not stop the server.
                End Try
            End While
        End Sub

        Private Function HandleRequest(request As HttpListenerRequest, ByRef status As Integer) As String
            If request.Url.AbsolutePath <> "/rate" Then
                status = 404
                Return "Unknown request. Use GET /rate?ch=<channel>&rate=<counts per second>"
            End If

            Dim CH As Integer
            If Integer.TryParse(request.QueryString("ch"), CH) = False Then
                status = 400
                Return "Invalid channel"
            End If
            Dim rate As Double
            If Double.TryParse(request.QueryString("rate"), NumberStyles.Float, CultureInfo.InvariantCulture, rate) = False _
                Or Double.IsNaN(rate) Or Double.IsInfinity(rate) Or rate < 0 Then
                status = 400
                Return "Invalid rate"
            End If

            SyncLock UpdateLock
                Dim emu As EmulatorController = FindEmulatorBySN(CGV.GetCurrentEmulator)
                Dim channels As Integer = 0
                If Not IsNothing(emu) Then channels = emu.cfg.Config.NChannels
                If CH < 0 Or CH >= channels Then
                    status = 404
                    Return "Unknown channel"
                End If
                rate = emu.CB_ClampToRange(RalreRel.Capabilities.PARAM_RATE, rate)
                emu.cfg.Config.Channel(CH).TimeConfiguration.Rate = rate
                emu.Update_Time(CH)
            End SyncLock
            status = 200
            Return rate.ToString(CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
