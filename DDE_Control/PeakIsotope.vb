''' <summary>
''' Window that lists one element's isotopes in a page that PeriodicTable writes into WebBrowser1. A
''' clicked isotope link carries a fragment of the form "#!i" A/Z/ plus an optional "m". The link
''' has PeriodicTable fill the DecaySelector given to the constructor, then labels that selector and
''' closes this window.
''' </summary>
Class PeakIsotope
    Private radion_composer As PeriodicTable
    Private RADION_DecaySelector As DecaySelector

    Sub New(ByRef PeriodicTable As PeriodicTable, ByRef DecaySelector As DecaySelector)

        ' This call is required by the designer.
        InitializeComponent()

        radion_composer = PeriodicTable
        RADION_DecaySelector = DecaySelector
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

        Dim isoid As String = e.Url.Fragment

        If isoid.StartsWith("#!i") Then

            Dim strs() As String = isoid.Substring(3).Split("/")
            Dim Z As String = strs(0)
            Dim A As String = strs(1)

            Dim metasTXT As String = strs(2)
            Dim metas As String

            ' An empty third field means the ground state. metas holds the text "True" or "False",
            ' which VB converts back to Boolean when it is passed to GetElementAZ.
            If metasTXT = "" Then
                metas = False
            Else
                metas = True
            End If

            radion_composer.GetElementAZ(Z, A, metas)

            RADION_DecaySelector.nome.Text = nome.Text & " " & Z

            RADION_DecaySelector.Focus()
            Me.Close()

        End If

    End Sub

    Private Sub PeakIsotope_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
