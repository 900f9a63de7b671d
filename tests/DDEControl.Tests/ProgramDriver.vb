''' <summary>
''' Reaches the program as a user does: its start form (the default instance the program's own code
''' refers to), opened once for the whole run, and the ribbon's buttons, clicked by their caption.
''' </summary>
Friend Module ProgramDriver
    Function MainWindow() As DDEMainWin
        Dim main As DDEMainWin = DDE_Control.My.MyProject.Forms.DDEMainWin
        If Not main.Visible Then main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Every control below parent that is a T, depth first.</summary>
    Function FindAll(Of T As Control)(parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(DirectCast(c, T))
            found.AddRange(FindAll(Of T)(c))
        Next
        Return found
    End Function

    ''' <summary>Shows the ribbon page that holds the button captioned caption, and clicks it.</summary>
    Sub ClickRibbon(caption As String)
        Dim main As DDEMainWin = MainWindow()
        Dim button As Button = FindAll(Of Button)(main).Find(Function(b) b.Text = caption)
        Assert.True(button IsNot Nothing, "no ribbon button " & caption)
        Dim page As Control = button.Parent
        While page IsNot Nothing AndAlso Not TypeOf page Is TabPage
            page = page.Parent
        End While
        If page IsNot Nothing Then DirectCast(page.Parent, TabControl).SelectedTab = DirectCast(page, TabPage)
        Application.DoEvents()
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The panel of type T that the main window's work area shows now.</summary>
    Function OpenPanel(Of T As Control)() As T
        Dim panels As List(Of T) = FindAll(Of T)(MainWindow())
        Assert.True(panels.Count > 0, "no open " & GetType(T).Name)
        Return panels(panels.Count - 1)
    End Function
End Module
