''' <summary>
''' Shows a periodic table page and reads nuclide data from an Access database through OleDb. A "#!"
''' link in that page creates a new DecaySelector and PeakIsotope, then has GetElementsIso write an
''' isotope table into the PeakIsotope browser. A "#!i" link in that table comes back through
''' GetElementAZ, which shows the selector and fills its gamma grid (GetGammaRays) and X-ray grid
''' (GetXRays). Those methods use the two forms that WebBrowser1_Navigating creates, so they only
''' work after a link in this page has been followed.
''' </summary>
Class PeriodicTable

    Public RADION_SpectrumComposer As SpectrumComposer
    Public ConversionLSBKevV As ConversionTools
    Dim RADION_DecaySelector As DecaySelector
    Dim RADION_PEEKISOTOPE As PeakIsotope
    ''' <summary>
    ''' Jet OLEDB points at isodb.mdb under the user's ApplicationData folder. Every query method
    ''' opens its own connection from this string.
    ''' </summary>
    Private MDBConnString_ As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\RENVOLOR\isodb.mdb" & ";User Id=admin;Password=;"

    Public var1 As String

    Public Sub New(ByRef SpectrumComposer As SpectrumComposer, ByRef ConversionTools As ConversionTools)

        InitializeComponent()
        RADION_SpectrumComposer = SpectrumComposer
        ConversionLSBKevV = ConversionTools

    End Sub

    Private Sub PeriodicTable_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        ListElements()

        Dim url As String = "file:///" & System.IO.Path.GetFullPath(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\RENVOLOR\pt\pt.htm")
        WebBrowser1.Navigate(url)

    End Sub

    Public Sub ListElements()

        Dim tablename As String = "parents"
        Dim Str As String = "SELECT Symb FROM " & tablename & " GROUP BY Symb"

        Dim DS As DataSet = New DataSet()
        Dim connStr As String = MDBConnString_
        Dim connObj As OleDb.OleDbConnection
        Dim cmdObj As OleDb.OleDbCommand
        Dim dtTable As DataTable


        ' connObj is only assigned inside the Try. If the connection constructor throws, it stays
        ' Nothing, which is why the Finally checks it before Dispose.
        Try
            connObj = New OleDb.OleDbConnection(connStr)
            connObj.Open()

            cmdObj = New OleDb.OleDbCommand(Str, connObj)

            Dim DA As New OleDb.OleDbDataAdapter(cmdObj)

            DA.Fill(DS, tablename)

            connObj.Close()
            dtTable = DS.Tables(tablename)
            Dim strArr(2) As String
            For Each rowObj As DataRow In dtTable.Rows
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If Not IsNothing(connObj) Then connObj.Dispose()
        End Try

    End Sub

    Public Sub GetElementsIso(ByVal Z As String)

        Dim Str As String
        ' The stylesheet comes from the pt folder under the program's startup path, while the
        ' periodic table page itself loads from ApplicationData.
        Str = "<html><link rel='stylesheet' type='text/css' media='all' href='" & Application.StartupPath & "\pt\table.css'><body><table  class='bordered'>"
        Str += ("<tr><th>" & "Nuclide" & "</th>")
        Str += ("<th>" & "Z" & "</th>")
        Str += ("<th>" & "N" & "</th>")
        Str += ("<th>" & "Half life" & "</th>")
        Str += ("<th>" & "Abundance %" & "</th>")

        Dim tablename As String = "parents"

        Dim Str2 As String = "SELECT * FROM " & tablename & " WHERE Z=?"

        Dim DS As DataSet = New DataSet()
        Dim connStr As String = MDBConnString_
        Dim connObj As OleDb.OleDbConnection = New OleDb.OleDbConnection(connStr)
        Dim cmdObj As OleDb.OleDbCommand
        Dim dtTable As DataTable


        Try
            connObj.Open()

            cmdObj = New OleDb.OleDbCommand(Str2, connObj)
            ' OleDb binds "?" placeholders by position, so the name given here has no effect.
            cmdObj.Parameters.AddWithValue("?", Z)

            Dim DA As New OleDb.OleDbDataAdapter(cmdObj)

            DA.Fill(DS, tablename)

            connObj.Close()
            dtTable = DS.Tables(tablename)
            Dim strArr(2) As String
            For Each rowObj As DataRow In dtTable.Rows


                Dim Mstable As String = ""

                ' A DBNull El leaves Mstable empty, so the row is treated as the ground state.
                If Not IsDBNull(rowObj.Item("El")) Then


                    ' Zero marks the ground state and any other value marks a metastable state.
                    ' For example, A=60, Z=27, El=1 gives the link "#!i60/27/m" and the label
                    ' "60m" in superscript before Symb.
                    If rowObj.Item("El") = 0 Then
                        Mstable = ""
                    Else
                        Mstable = "m"
                    End If

                End If

                ' The link fragment is the format that PeakIsotope parses: A, then Z, then the "m"
                ' flag. N is computed as A - Z, for example 60 - 27 = 33.
                Str += "<tr>" &
                    "<td><a href='#!i" & rowObj.Item("A") & "/" & rowObj.Item("Z") & "/" & Mstable & "'>" & "<SUP>" & rowObj.Item("A") & Mstable & "</SUP>" & rowObj.Item("Symb") & "</td>" &
                    "<td>" & rowObj.Item("Z") & "</td>" &
                    "<td>" & (rowObj.Item("A") - rowObj.Item("Z")) & "</td>" &
                    "<td>" & rowObj.Item("TStr") & "</td>" &
                    "<td>" & rowObj.Item("AbundStr") & "</td>" &
                    "</tr>"

            Next

            Str += ("</table></body></html>")

            ' The browser first navigates to about:blank so that it has a Document. OpenNew and
            ' Write then replace that document with the generated HTML.
            RADION_PEEKISOTOPE.WebBrowser1.Navigate("about:blank")
            RADION_PEEKISOTOPE.WebBrowser1.Document.OpenNew(False)
            RADION_PEEKISOTOPE.WebBrowser1.Document.Write(Str)
            RADION_PEEKISOTOPE.WebBrowser1.Refresh()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            connObj.Dispose()
        End Try


    End Sub

    Public Sub GetGammaRays(ByVal gammaid As String)

        ' Rows and columns are rebuilt on every call. When GetElementAZ calls this for several
        ' parent rows, only the last row's lines remain.
        RADION_DecaySelector.DGW1.Rows.Clear()
        RADION_DecaySelector.DGW1.Columns.Clear()

        RADION_DecaySelector.DGW1.Columns.Add("Energy", "Energy (KeV)")
        RADION_DecaySelector.DGW1.Columns.Add("Intensity", "I %")
        RADION_DecaySelector.DGW1.Columns.Add("IntensityC", "I (Edit)")

        RADION_DecaySelector.DGW1.Columns(0).ReadOnly = True
        RADION_DecaySelector.DGW1.Columns(1).ReadOnly = True
        ' Only the third column, which starts as the numeric Ig, can be edited; the first two show
        ' the energy and the cleaned intensity text.
        RADION_DecaySelector.DGW1.Columns(2).ReadOnly = False

        Dim tablename As String = "gammas"

        Dim Str As String = "SELECT * FROM " & tablename & " WHERE iZA=?"

        Dim DS As DataSet = New DataSet()
        Dim connStr As String = MDBConnString_
        Dim connObj As OleDb.OleDbConnection = New OleDb.OleDbConnection(connStr)
        Dim cmdObj As OleDb.OleDbCommand
        Dim dtTable As DataTable


        Try
            connObj.Open()

            ' Tags become a space rather than vanishing, and so does &nbsp;, so
            ' "85.1&nbsp;<i>5</i>" shows as "85.1  5 ".
            Dim strPattern As String = "<[^>]*>"
            Dim objRegEx As New System.Text.RegularExpressions.Regex(strPattern)

            cmdObj = New OleDb.OleDbCommand(Str, connObj)
            cmdObj.Parameters.AddWithValue("?", gammaid)

            Dim DA As New OleDb.OleDbDataAdapter(cmdObj)

            DA.Fill(DS, tablename)

            connObj.Close()
            dtTable = DS.Tables(tablename)
            Dim strArr(2) As String
            For Each rowObj As DataRow In dtTable.Rows
                ' Each row holds Eg, then IgStr with entities and tags replaced, then Ig.
                RADION_DecaySelector.DGW1.Rows.Add(rowObj.Item("Eg"), objRegEx.Replace(rowObj.Item("IgStr").ToString.Replace("&nbsp;", " "), " "), rowObj.Item("Ig"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            connObj.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' The function has no declared type, so it returns Object. It returns the Energy of the first
    ''' matching row. When no row matches, or an error is shown, it reaches End Function and returns
    ''' Nothing.
    ''' </summary>
    Public Function GetXRaysEnergy(ByVal xid As String)

        Dim tablename As String = "XRays"

        Dim Str As String = "SELECT * FROM " & tablename & " WHERE XCode=?"

        Dim DS As DataSet = New DataSet()
        Dim connStr As String = MDBConnString_
        Dim connObj As OleDb.OleDbConnection = New OleDb.OleDbConnection(connStr)
        Dim cmdObj As OleDb.OleDbCommand
        Dim dtTable As DataTable


        Try
            connObj.Open()

            cmdObj = New OleDb.OleDbCommand(Str, connObj)
            cmdObj.Parameters.AddWithValue("?", xid)

            Dim DA As New OleDb.OleDbDataAdapter(cmdObj)

            DA.Fill(DS, tablename)

            connObj.Close()
            dtTable = DS.Tables(tablename)
            Dim strArr(2) As String
            For Each rowObj As DataRow In dtTable.Rows
                Return rowObj.Item("Energy")
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            connObj.Dispose()
        End Try

    End Function

    Public Sub GetXRays(ByVal xid As String)

        RADION_DecaySelector.DGW2.Rows.Clear()
        RADION_DecaySelector.DGW2.Columns.Clear()

        RADION_DecaySelector.DGW2.Columns.Add("Energy", "Energy (KeV)")
        RADION_DecaySelector.DGW2.Columns.Add("Intensity", "I %")
        RADION_DecaySelector.DGW2.Columns.Add("IntensityC", "I (Edit)")

        RADION_DecaySelector.DGW2.Columns(0).ReadOnly = True
        RADION_DecaySelector.DGW2.Columns(1).ReadOnly = True
        RADION_DecaySelector.DGW2.Columns(2).ReadOnly = False

        Dim tablename As String = "Xintensities"

        Dim Str As String = "SELECT * FROM " & tablename & " WHERE iZA=?"

        Dim DS As DataSet = New DataSet()
        Dim connStr As String = MDBConnString_
        Dim connObj As OleDb.OleDbConnection = New OleDb.OleDbConnection(connStr)
        Dim cmdObj As OleDb.OleDbCommand
        Dim dtTable As DataTable


        Try

            ' This uses the same tag-to-space cleaning as GetGammaRays, applied to IntStr.
            Dim strPattern As String = "<[^>]*>"
            Dim objRegEx As New System.Text.RegularExpressions.Regex(strPattern)

            connObj.Open()

            cmdObj = New OleDb.OleDbCommand(Str, connObj)
            cmdObj.Parameters.AddWithValue("?", xid)

            Dim DA As New OleDb.OleDbDataAdapter(cmdObj)

            DA.Fill(DS, tablename)

            connObj.Close()
            dtTable = DS.Tables(tablename)
            Dim strArr(2) As String
            For Each rowObj As DataRow In dtTable.Rows
                ' Each X-ray row's energy is looked up by XCode through GetXRaysEnergy. That
                ' method opens a separate connection for each row, after this method's own
                ' connection has closed.
                RADION_DecaySelector.DGW2.Rows.Add(GetXRaysEnergy(rowObj.Item("XCode")), objRegEx.Replace(rowObj.Item("IntStr").ToString.Replace("&nbsp;", " "), " "), rowObj.Item("Int"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            connObj.Dispose()
        End Try

    End Sub

    Public Sub GetElementAZ(ByVal A As String, ByVal Z As String, ByVal metastabe As Boolean)
        Dim tablename As String = "parents"
        Dim Str As String

        ' The metastable flag picks between El=0 and any nonzero El, which matches the "m" suffix
        ' that GetElementsIso writes.
        If metastabe = False Then
            Str = "SELECT * FROM " & tablename & " WHERE Z=? AND A=? AND El=0"
        Else
            Str = "SELECT * FROM " & tablename & " WHERE Z=? AND A=? AND NOT El=0"
        End If

        Dim DS As DataSet = New DataSet()
        Dim connStr As String = MDBConnString_
        Dim connObj As OleDb.OleDbConnection = New OleDb.OleDbConnection(connStr)
        Dim cmdObj As OleDb.OleDbCommand
        Dim dtTable As DataTable


        Try
            connObj.Open()

            cmdObj = New OleDb.OleDbCommand(Str, connObj)
            ' Z is added before A because the positional "?" placeholders appear in that order in
            ' the SQL.
            cmdObj.Parameters.AddWithValue("?", Z)
            cmdObj.Parameters.AddWithValue("?", A)

            Dim DA As New OleDb.OleDbDataAdapter(cmdObj)

            DA.Fill(DS, tablename)

            connObj.Close()
            dtTable = DS.Tables(tablename)
            Dim strArr(2) As String

            ' The selector is shown before its grids are filled. With no matching row it appears
            ' with its grids unchanged.
            RADION_DecaySelector.Show()

            For Each rowObj As DataRow In dtTable.Rows

                ' Both grids are keyed by the parent row's iZA value.
                GetGammaRays(rowObj.Item("iZA"))
                GetXRays(rowObj.Item("iZA"))

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            connObj.Dispose()
        End Try
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating

        Dim isoid As String = e.Url.Fragment

        ' Any fragment that starts with "#!" gets a fresh DecaySelector and PeakIsotope, so each
        ' click opens new windows.
        If isoid.StartsWith("#!") Then

            RADION_DecaySelector = New DecaySelector(Me)
            RADION_PEEKISOTOPE = New PeakIsotope(Me, RADION_DecaySelector)


            ' For "#!27/cobalt/" the first "/" is at index 4, so indx = 2. strA = "27" and strZ =
            ' "cobalt/", which loses its last character to become "cobalt"; ProperCase then shows
            ' "Cobalt".
            Dim indx As Int32 = isoid.IndexOf("/") - 2
            Dim strA As String = isoid.Substring(2, indx)
            Dim strZ As String = isoid.Substring(indx + 3)
            strZ = strZ.Substring(0, strZ.Length - 1)


            RADION_PEEKISOTOPE.nome.Text = StrConv(strZ, VbStrConv.ProperCase)

            RADION_PEEKISOTOPE.Show()
            RADION_PEEKISOTOPE.Focus()
            ' strA is used as the atomic number Z in the parents query.
            GetElementsIso(strA)
        End If
    End Sub

End Class
