' Hosts a widget view of settings panels and opens or closes one panel for each pairing of a
' device address and a panel kind through OpenCloseWidget. Each open panel is recorded in
' listWidget as a WidgetObject. Its tag, built as address & "\\" & kind, is also written to the
' view document's Tag. That shared string is how SearchWidgetByTag, the close helpers and the
' DocumentClosed handler find the matching record. Opening a panel may first close every panel of
' another kind, then checks the target channel's correlation mode, then builds the control, docks
' it, and sizes and colors its stack-group entry. Closing removes both the document and the
' record, so the view and the list stay in step.
Imports System.Collections.Generic
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraGrid
Public Class UserControl1
    ''' <summary>
    ''' When False, every OpenCloseWidget call first closes each panel whose kind differs from the
    ''' requested one. This leaves panels of a single kind open at a time, though several addresses
    ''' may share that kind. When True, other panels are left in place.
    ''' </summary>
    Public ModeKeepOpened As Boolean = False

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler WidgetView1.QueryControl, AddressOf WidgetView1_QueryControl
        AddHandler WidgetView1.DocumentClosed, AddressOf WidgetView1_DocumentClosed
    End Sub
    ''' <summary>
    ''' Records of the panels opened through OpenCloseWidget. The duplicate-tag checks there refuse
    ''' a second panel with the same tag, so a lookup by tag finds at most one entry added by that
    ''' method.
    ''' </summary>
    Private listWidget As New Generic.List(Of WidgetObject)

    ''' <summary>
    ''' A value type, so a lookup returns a copy, and changing a field of the returned record does
    ''' not change the entry in listWidget. A record whose address is Nothing doubles as the
    ''' not-found result of SearchWidgetByTag, so stored records need a non-Nothing address to be
    ''' found.
    ''' </summary>
    Structure WidgetObject
        Dim control As UserControl
        Dim address As String
        Dim type As String
        Dim caption As String
        ''' <summary>
        ''' Only assigned inside the opening path of OpenCloseWidget, where open is True, so every
        ''' stored record holds True.
        ''' </summary>
        Dim open As Boolean
        ''' <summary>
        ''' Lookup key shared with the document's Tag: address &amp; "\\" &amp; type. In VB the
        ''' literal "\\" is two backslash characters, not an escape. So address "M1\\CH0" with type
        ''' "general" gives "M1\\CH0\\general".
        ''' </summary>
        Dim tag As String
        ''' <summary>
        ''' The document returned by AddDocument. The close paths remove the panel from the view
        ''' through this document's Control.
        ''' </summary>
        Dim document As DevExpress.XtraBars.Docking2010.Views.BaseDocument
    End Structure

    ''' <summary>
    ''' Runs when a document in the view is closed. It looks up the record by the document's Tag and
    ''' drops it, so listWidget does not keep a panel that is gone. If the Tag matches no record,
    ''' the search returns the empty record and nothing is removed.
    ''' </summary>
    Sub WidgetView1_DocumentClosed(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs)
        Dim item = SearchWidgetByTag(e.Document.Tag.ToString)
        If Not (IsNothing(item.address)) Then
            ' List.Remove on a structure compares field by field. The copy returned by the search
            ' equals the stored entry in every field, so that entry is the one removed.
            listWidget.Remove(item)
        End If


    End Sub
    Sub WidgetView1_QueryControl(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs)


    End Sub

    Private Sub UserControl1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Starts from an empty record list each time the control loads.
        listWidget.Clear()
    End Sub
    ''' <summary>
    ''' Linear search that returns the first record whose tag equals the argument.
    ''' </summary>
    Function SearchWidgetByTag(tag As String) As WidgetObject
        For Each choice In listWidget
            If choice.tag = tag Then Return choice
        Next
        ' Return Nothing for a structure yields a default WidgetObject with every field Nothing or
        ' False. Callers detect a miss by testing its address for Nothing.
        Return Nothing
    End Function
    ''' <summary>
    ''' Keeps only the panel whose tag is address &amp; "\\" &amp; widgetName and closes every other
    ''' one. If no record has that tag, every recorded panel is closed.
    ''' </summary>
    Sub CloseAllWidgetExcept(ByVal widgetName As String, ByVal address As String)
        Dim tagname As String = address & "\\" & widgetName

        For Each itemwid In listWidget
            ' Documents are removed while the records are still in the list, because each document
            ' is read from its record. The list is pruned only afterwards.
            If itemwid.tag <> tagname Then WidgetView1.RemoveDocument(itemwid.document.Control)
        Next
        'remove from widget list
        listWidget.RemoveAll(Function(item) item.tag <> tagname)

    End Sub
    ''' <summary>
    ''' Closes by kind rather than by tag: every panel whose type differs from the argument is
    ''' closed and dropped, so panels of that kind at any address survive. With type "energy", an
    ''' "energy_cor" panel counts as another kind and is closed.
    ''' </summary>
    Sub CloseAllWidgetExceptType(ByVal type As String)

        For Each itemwid In listWidget
            If itemwid.type <> type Then WidgetView1.RemoveDocument(itemwid.document.Control)
        Next

        ' RemoveAll uses the same condition as the loop above, so the records that leave the list
        ' are exactly the ones whose documents were just removed.
        listWidget.RemoveAll(Function(item) item.type <> type)

    End Sub
    ''' <summary>
    ''' Opens the panel for widgetName at address when open is True, or closes it when open is
    ''' False. Returns True only when a panel was actually added or removed. It returns False when
    ''' the connection assistant is already docked and requested again, when the channel's
    ''' correlation mode blocks the kind, when a panel with that tag is already open, when
    ''' widgetName matches no branch, or when the panel to close is not open.
    ''' </summary>
    Public Function OpenCloseWidget(ByVal widgetName As String, address As String, open As Boolean) As Boolean

        ' Checked before anything is closed. If a document tagged "connection\\connection" is
        ' docked and "connection" is requested, that document is brought forward and scrolled into
        ' view instead of being rebuilt, whatever the open argument says.
        For Each itemwid In WidgetView1.Documents
            If itemwid.Tag = "connection\\connection" AndAlso widgetName = "connection" Then
                WidgetView1.ActivateDocument(itemwid.Control)
                ' The active document is cast to the widget view's document type, which
                ' ScrollToActiveDocument takes.
                WidgetView1.ScrollToActiveDocument(CType(WidgetView1.ActiveDocument, DevExpress.XtraBars.Docking2010.Views.Widget.Document))
                Return False
            End If

        Next
        ' Runs for both opening and closing, and before the kind is checked. A request that later
        ' returns False because it is blocked, a duplicate or an unknown kind has therefore
        ' already closed the other kinds. Example: with "general" panels open for two channels,
        ' requesting "energy" closes both even if energy is then refused.
        If ModeKeepOpened = False Then CloseAllWidgetExceptType(widgetName)
        If open = True Then
            Dim destinationModule As String
            Dim destinationChNumber As Integer

            'determine what board is connected

            GetSNandCHFromAddressString(address, destinationModule, destinationChNumber)
            ' Channel 0 skips both correlation checks, so these limits apply only to channels
            ' numbered above zero.
            If destinationChNumber > 0 Then
                ' In Same correlation mode such a channel may not open its own energy, shape,
                ' time, noise, baseline or random panels. The "_cor" variants are not in this list
                ' and still open. FindEmulatorBySN is looked up again for each mode test.
                If FindEmulatorBySN(destinationModule).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Same And destinationChNumber > 0 Then

                    If widgetName = "energy" Or widgetName = "shape" Or widgetName = "time" Or widgetName = "noise" Or widgetName = "baseline" Or widgetName = "rand" Then
                        Return False
                    End If
                End If

                ' In Timebase mode only the plain "time" panel is refused. "time_cor" and every
                ' other kind pass.
                If FindEmulatorBySN(destinationModule).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Timebase And destinationChNumber > 0 Then

                    If widgetName = "time" Then
                        Return False
                    End If
                End If
            End If

            ' Every branch below follows the same order: refuse a duplicate tag, create the panel
            ' control for the address, fill the record, dock the control with AddDocument, copy
            ' the tag and caption onto the document, size and color the matching entry in the
            ' first stack group, and then add the record to listWidget.
            If widgetName = "general" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New ChMainCtrl(address)

                    newwidget.address = address
                    newwidget.open = open
                    ' The caption swaps the "\\" separator for "-" and shifts the channel label up
                    ' by one. The replacements run from CH2 down to CH0 so each label moves only
                    ' once: "M1\\CH0" becomes "M1-CH1". Running CH0 first would turn it into CH1
                    ' and then into CH2. Only CH0 to CH2 are relabelled.
                    newwidget.caption = "General Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type
                    ' Only the general panel also gets its kind written to the control's own Tag.
                    newwidget.control.Tag = newwidget.type
                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    ' The document Tag must be set before the loop below, because the loop finds
                    ' the stack-group entry by comparing its Tag with the record's tag. Without
                    ' it, no entry would match and the height and color would stay unchanged.
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption

                    ' Only StackGroups(0) is searched, so a document placed in another group keeps
                    ' its default height and caption color.
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 485 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    ' The record is added last. After this, the duplicate check refuses any
                    ' further request with the same tag until the panel is closed.
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "connection" Then
                ' The connection assistant control takes no address, and its caption omits one.
                ' Its tag still includes the address, so only an address of "connection" produces
                ' the tag that the shortcut at the top of this method detects.
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New listofemulator
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Connection Assistant "
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type
                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 600 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    ' Moves the first stack group's last item to index 0. This runs after the add,
                    ' so the entry just docked is the one taken to the front and the assistant
                    ' heads the group.
                    WidgetView1.StackGroups(0).Items.Move(0, WidgetView1.StackGroups(0).Items(WidgetView1.StackGroups(0).Items.Count - 1))
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "energy" Or widgetName = "energy_cor" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New EnergyCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Energy Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then
                            ' The correlated variant gets a shorter entry: 520 against 600.
                            If widgetName = "energy_cor" Then itemgroup.Height = 520 Else itemgroup.Height = 600
                            itemgroup.AppearanceCaption.BackColor = Color.Lavender
                        End If
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If

            ElseIf widgetName = "shape" Then
                ' The shape panel has its own ShapeCtrl and one of the tallest fixed entries, 830.
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New ShapeCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Shape Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 830 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If

            ElseIf widgetName = "time" Or widgetName = "time_cor" Then
                ' "time" and "time_cor" share TimeCtrl with separate tags.
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New TimeCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Time Base Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then
                            ' Height 140 for the correlated variant against 350 for the plain one.
                            If widgetName = "time_cor" Then itemgroup.Height = 140 Else itemgroup.Height = 350
                            itemgroup.AppearanceCaption.BackColor = Color.Lavender
                        End If
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "noise" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New NoiseCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Noise Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 950 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If

            ElseIf widgetName = "baseline" Then
                ' Baseline panel: same steps with BaselineCtrl and a 650-high entry.
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New BaselineCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Baseline Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 650 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "rand" Or widgetName = "rand_cor" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New RandomCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Random Generator Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then
                            If widgetName = "rand_cor" Then itemgroup.Height = 220 Else itemgroup.Height = 465
                            itemgroup.AppearanceCaption.BackColor = Color.Lavender
                        End If
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "treset" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New TRControl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Transistor Reset Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 300 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "energycal" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New EnergyCalCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Energy Calibration " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 250 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If

            ElseIf widgetName = "digitalio" Then
                ' Digital IO panel, height 300. Like the other kinds outside the refusal lists, it
                ' is never blocked by correlation mode.
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New DigitalIOCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Digital IO Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 300 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If


            ElseIf widgetName = "correlationmain" Then
                ' Correlation settings panel, height 375.
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New CorrelationMainCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Correlation Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 375 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "temperature" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New TemperatureCtrl(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Temperature Settings " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 390 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "onetouch" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New onetouch(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "One Touch " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 660 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "adcmux" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New ADCmix(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Analog Input Mixer " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 370 : itemgroup.AppearanceCaption.BackColor = Color.Aqua
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "mcaprev" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New MCApreview(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "MCA Preview " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 430 : itemgroup.AppearanceCaption.BackColor = Color.Aqua
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "mcatrigger" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New MCASettings(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "MCA Trigger " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 200 : itemgroup.AppearanceCaption.BackColor = Color.Aqua
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "mcafilter" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New MCASettings2(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "MCA Filter " & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 700 : itemgroup.AppearanceCaption.BackColor = Color.Aqua
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            ElseIf widgetName = "awg" Then
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New WG(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Waveform Generator" & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 950 : itemgroup.AppearanceCaption.BackColor = Color.Lavender
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If

            ElseIf widgetName = "clkman" Then
                ' Clock manager panel: ClockManager control, height 370. It is the only panel with
                ' a red caption.
                If IsNothing(SearchWidgetByTag(address & "\\" & widgetName).address) Then
                    Dim newwidget As WidgetObject
                    newwidget.control = New ClockManager(address)
                    newwidget.address = address
                    newwidget.open = open
                    newwidget.caption = "Clock Manager" & address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
                    newwidget.type = widgetName
                    newwidget.tag = newwidget.address & "\\" & newwidget.type

                    newwidget.document = WidgetView1.AddDocument(newwidget.control)
                    newwidget.document.Tag = newwidget.tag
                    newwidget.document.Caption = newwidget.caption
                    For Each itemgroup In WidgetView1.StackGroups(0).Items
                        If itemgroup.Tag = newwidget.tag Then itemgroup.Height = 370 : itemgroup.AppearanceCaption.BackColor = Color.Red
                    Next
                    listWidget.Add(newwidget)
                    Return True
                Else
                    Return False
                End If
            End If
        Else
            ' The closing path skips the correlation checks and needs the exact tag used at
            ' opening. Closing "energy" therefore leaves an "energy_cor" panel at the same address
            ' open.
            Dim currentwidget As WidgetObject
            currentwidget = SearchWidgetByTag(address & "\\" & widgetName)
            ' No record with that tag means the panel is not open, and nothing is removed.
            If IsNothing(currentwidget.address) Then Return False
            WidgetView1.RemoveDocument(currentwidget.document.Control)
            ' Both the document and its record are removed here, keeping listWidget in step with
            ' the view.
            listWidget.Remove(currentwidget)
            Return True
        End If


        ' Reached only when opening with a widgetName that matches no branch. Panels of other
        ' kinds may already have been closed by this point.
        Return False
    End Function

End Class
