' Generates a VBA code template for reading through an Access recordset and shows it in
' SyntaxEdit1 for copying or inserting. Choosing a database (the current one or an external file
' from a dialog or the recent-file combo) fills the table and query combos through fnc_HoleQuerys
' and fnc_HoleTables, or the SQL Server variants. Picking a source, toggling SQL mode, switching
' DAO/ADO or editing a variable name calls MakeAusgabe, which rebuilds the template from the
' public_ text fields. ColumnsInQuelle opens the chosen source to list its fields. AddMRU and
' DeleteMRU keep the eight recent-file slots ordered and reload the combo from them.
Imports ADODB
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Access.Dao

Public Class frmRecordsetEditor
#Region " Global Variables and Constants "
    Public p_ProcAusgabe As String
    Public p_ProcName As String
    Public p_ProcRueckgabe As String
    Public p_ProcArt As String
    Public p_ProcGueltigkeit As String
    Public p_ProcStatic As String

    ''' <summary>
    ''' Holds the last complete generated template, copied from SyntaxEdit1 at the end of
    ''' MakeAusgabe.
    ''' </summary>
    Public public_Ausgabe As String
    ''' <summary>
    ''' Variable declarations (and, for ADO, connection and recordset creation) that open the
    ''' template.
    ''' </summary>
    Public public_Kopf As String
    ''' <summary>
    ''' VBA variable name of the recordset, taken from txtRST on each MakeAusgabe run.
    ''' </summary>
    Public public_Var_Rec As String
    ''' <summary>
    ''' VBA variable name of the DAO database, taken from txtDBS on each MakeAusgabe run.
    ''' </summary>
    Public public_Var_DB As String
    Public public_OpenDB As String
    Public public_OpenREC As String
    ''' <summary>
    ''' Path of the external database file, resolved by preferring an existing file named in
    ''' cboVorhanden over txtPath.
    ''' </summary>
    Public public_ExterneDB As String
    Public public_VarSQL As String
    Public public_Schluss As String
    Public public_Tabelle As String
    Public public_SQL_String As String
    Public public_SQLDeklaration As String
    ''' <summary>
    ''' The generated record loop: loop header, one Debug.Print per field, MoveNext and Loop.
    ''' </summary>
    Public public_Fields As String
    ''' <summary>
    ''' Name of the selected table or query; empty means nothing is chosen, and MakeAusgabe then
    ''' leaves the editor empty outside SQL mode.
    ''' </summary>
    Public public_Objekt As String
    ''' <summary>
    ''' True after a table was picked, False after a query was picked.
    ''' </summary>
    Public public_ObjektWas As Boolean
    Public public_Error As Boolean
    ''' <summary>
    ''' Set at load from AllViews(); when True the current database is listed through FillViewsSQL
    ''' and FillTablesSQL and ADO is preselected.
    ''' </summary>
    Public public_SQLServer As Boolean
    Public bol_dummy As Boolean

    ''' <summary>
    ''' Set by fnc_HoleQuerys when an external file cannot be opened, so that fnc_HoleTables, called
    ''' right after it, skips opening the same file again.
    ''' </summary>
    Public bolGlobalError As Boolean = False
#End Region
#Region " Form 1 Toolbar "

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Using F As New frmAbout
            F.ShowDialog()
        End Using
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        ' The global selector is set for the options dialog and reset afterwards; regenerating
        ' then picks up a changed loop style, because ColumnsInQuelle rereads those options on
        ' every run.
        iSelOption = OptionsAuswahl.OptionRecordset
        Using F As New frmOptions
            F.ShowDialog()
        End Using
        iSelOption = OptionsAuswahl.OptionNone
        MakeAusgabe()
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        ' Only text that isTextOK accepts is passed on, so an empty editor inserts nothing.
        If isTextOK(SyntaxEdit1.Text) = True Then
            InsertLine((SyntaxEdit1.Text))
        End If
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        If isTextOK(SyntaxEdit1.Text) Then
            CopyCodeToClipBoard(SyntaxEdit1.Text)
        End If
    End Sub
#End Region
#Region " Form 1 Controls  "

    ''' <summary>
    ''' Lets the user pick an Access file; on cancel FileName stays "" and nothing changes.
    ''' </summary>
    Private Sub btnSearchDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDatabase.Click
        Dim ofd As New OpenFileDialog
        Dim strPath As String = ""

        With ofd
            .Filter = My.Resources.Texte.strFilterAccess
            .ShowDialog()
            strPath = .FileName
        End With

        ' A chosen file is stored as the first recent entry, and both object lists are reloaded
        ' from it; cboVorhanden is cleared so that path resolution falls back to txtPath.
        If strPath <> "" Then
            '' If a File name is given
            txtPath.Text = strPath

            '' Path in die Liste der zuletzt verwendeten aufnehmen
            AddMRU(strPath)
            '' Combo der zuletzt verwendeten leeren (Anzeige)
            cboVorhanden.Text = ""

            ' Beispielcode löschen
            SyntaxEdit1.Text = ""

            ' fnc_HoleQuerys must run before fnc_HoleTables: it resets bolGlobalError, which
            ' fnc_HoleTables checks before opening the file.
            fnc_HoleQuerys()
            fnc_HoleTables()

        End If
    End Sub

    ''' <summary>
    ''' Switching to the current database hides the external-file controls, clears the template and
    ''' the selection, and relists objects either through Jet/ACE (fnc_Hole*) or, when
    ''' public_SQLServer was set at load, through the SQL Server view/table lists.
    ''' </summary>
    Private Sub opCurrentDb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opCurrentDb.Click
        If opCurrentDb.Checked = True Then
            txtPath.Visible = False
            btnSearchDatabase.Visible = False
            cboVorhanden.Visible = False
            lblVorhanden.Visible = False
            ' Beispielcode löschen
            SyntaxEdit1.Text = ""
            public_Objekt = ""
            cboTables.Items.Clear()
            cboQuerys.Items.Clear()
            cboTables.Text = ""
            cboQuerys.Text = ""

            If public_SQLServer = False Then
                fnc_HoleQuerys()
                fnc_HoleTables()
            Else
                FillViewsSQL()
                FillTablesSQL()
            End If
        Else
            txtPath.Visible = True
            btnSearchDatabase.Visible = True
            cboVorhanden.Visible = True
            lblVorhanden.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Switching to an external database clears the path, selection and template and reloads the
    ''' recent-file combo from the eight stored slots.
    ''' </summary>
    Private Sub opExternal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opExternal.Click
        If opExternal.Checked = True Then
            txtPath.Visible = True
            btnSearchDatabase.Visible = True
            cboVorhanden.Visible = True
            lblVorhanden.Visible = True

            Dim aryUnsorted() As MTGCComboBoxItem = Nothing

            txtPath.Text = ""
            ' Beispielcode löschen
            SyntaxEdit1.Text = ""
            public_Objekt = ""
            cboTables.Items.Clear()
            cboQuerys.Items.Clear()
            cboTables.Text = ""
            cboQuerys.Text = ""

            cboVorhanden.Items.Clear()
            Dim io As Integer = 0

            Dim zaehler As Integer
            Dim strEingabe As String = ""

            ' Slot n (1 to 8) goes to array index n-1; ReDim Preserve grows the array only up to
            ' the index of each filled slot, so with slots 1 and 3 filled the array has three
            ' entries and index 1 stays Nothing.
            For zaehler = 0 To 7
                strEingabe = ReadMRU(zaehler + 1)
                If isTextOK(strEingabe) = True Then
                    ReDim Preserve aryUnsorted(zaehler)
                    aryUnsorted(zaehler) = New MTGCComboBoxItem(strEingabe, zaehler.ToString, "", "")
                End If
            Next
            'Array in Combo-Box einladen

            Try
                ' Any exception from AddRange is ignored, leaving the combo empty; when no slot is
                ' filled the array is still Nothing when passed.
                cboVorhanden.Items.AddRange(aryUnsorted)
            Catch ex As Exception

            End Try

        Else
            txtPath.Visible = False
            btnSearchDatabase.Visible = False
            cboVorhanden.Visible = False
            lblVorhanden.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' txtPath is cleared so that later path resolution depends on the selected recent entry alone.
    ''' </summary>
    Private Sub cboVorhanden_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVorhanden.SelectedIndexChanged
        txtPath.Text = ""
        ' Beispielcode löschen
        SyntaxEdit1.Text = ""

        ' Dir returns "" for a missing file; such an entry is reported and dropped from the recent
        ' list instead of being opened.
        If Dir(cboVorhanden.Text) <> "" Then

            fnc_HoleQuerys()
            fnc_HoleTables()
        Else
            '' Meldung machen
            MsgBox(My.Resources.Texte.strFileNotFound, MsgBoxStyle.Critical, My.Resources.Texte.AssiRecordsetCaption)

            '' aus Liste nehmen
            DeleteMRU(cboVorhanden.Text)
        End If
    End Sub

    ''' <summary>
    ''' Toggling SQL mode clears the current source selection and template; entering it with an
    ''' empty name field fills in "strSQL" as the variable name before regenerating.
    ''' </summary>
    Private Sub chkUseSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseSQL.Click
        cboQuerys.Text = ""
        cboTables.Text = ""
        ' Beispielcode löschen
        SyntaxEdit1.Text = ""

        If chkUseSQL.Checked = True Then
            txtSQL.Visible = True
            lblSQL.Visible = True
            lblSQL1.Visible = True
            If Not isTextOK(txtSQL.Text) Then
                txtSQL.Text = "strSQL"
            End If
            MakeAusgabe()
        Else
            txtSQL.Visible = False
            lblSQL.Visible = False
            lblSQL1.Visible = False
            ' The placeholder of SQL mode names no source; a table or query must be chosen again.
            public_Objekt = ""
        End If

    End Sub

    ''' <summary>
    ''' Setting Checked in code raises no Click event, so the SQL-mode controls are hidden here
    ''' directly rather than through chkUseSQL_Click.
    ''' </summary>
    Private Sub cboTables_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTables.SelectedIndexChanged
        chkUseSQL.Checked = False
        txtSQL.Visible = False
        lblSQL.Visible = False
        lblSQL1.Visible = False

        ' Choosing a table clears the query combo's text, so only one source is shown as chosen.
        public_ObjektWas = True
        public_Objekt = cboTables.Text
        cboQuerys.Text = ""
        MakeAusgabe()
    End Sub

    ''' <summary>
    ''' Mirror of the table handler: choosing a query leaves SQL mode, records the query as the
    ''' source and clears the table combo's text.
    ''' </summary>
    Private Sub cboQuerys_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboQuerys.SelectedIndexChanged

        chkUseSQL.Checked = False
        txtSQL.Visible = False
        lblSQL.Visible = False
        lblSQL1.Visible = False

        public_ObjektWas = False
        public_Objekt = cboQuerys.Text
        cboTables.Text = ""

        MakeAusgabe()

    End Sub

    Private Sub opDAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opDAO.Click
        MakeAusgabe()
    End Sub

    Private Sub opADO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opADO.Click
        MakeAusgabe()
    End Sub

    ''' <summary>
    ''' Every edit of a variable name regenerates the whole template, so the editor always reflects
    ''' the current names.
    ''' </summary>
    Private Sub txtSQL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSQL.TextChanged
        MakeAusgabe()
    End Sub

    Private Sub txtDBS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDBS.TextChanged
        MakeAusgabe()
    End Sub

    Private Sub txtRST_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRST.TextChanged
        MakeAusgabe()
    End Sub

#End Region
#Region " Gemeinsame Subs für SQL Server und Jet-DB "

    ''' <summary>
    ''' Draws a dark gray separator line across the top edge of Panel1, as wide as the form.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim objGrayPen As New Pen(Color.DarkGray)
        Dim MyPoint1 As New Point(0, 0)
        Dim MyPoint2 As New Point(Me.Width, 0)
        Dim objGr As Graphics
        objGr = Panel1.CreateGraphics
        objGr.DrawLine(objGrayPen, MyPoint1, MyPoint2)

        objGrayPen.Dispose()
        objGr.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the defaults (DAO, names "dbs", "rst", "strSQL", SQL mode off) and then decides the
    ''' database mode from strShowPrg.
    ''' </summary>
    Private Sub frmRecordsetEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        opDAO.Checked = True
        chkUseSQL.Checked = False
        txtDBS.Text = "dbs"
        txtRST.Text = "rst"
        ' Zunächst einmal checken, ob wir die aktuelle oder eine externe DB benutzen
        cboVorhanden.Text = ""
        cboTables.Items.Clear()
        cboQuerys.Items.Clear()
        cboTables.Text = ""
        cboQuerys.Text = ""
        txtSQL.Visible = False
        txtSQL.Text = "strSQL"
        lblSQL.Visible = False
        lblSQL1.Visible = False

        ' With "A" the current database is offered and listed; otherwise the current-database
        ' option is hidden and only external files from the recent list can be used.
        If strShowPrg = "A" Then
            opCurrentDb.Checked = True
            txtPath.Visible = False
            btnSearchDatabase.Visible = False
            cboVorhanden.Visible = False
            lblVorhanden.Visible = False

            ' The result of AllViews decides whether the current database is treated as SQL
            ' Server: then ADO is preselected and views replace queries in the second combo.
            public_SQLServer = AllViews()

            If public_SQLServer = False Then
                opDAO.Checked = True
                fnc_HoleQuerys()
                fnc_HoleTables()
            Else
                opADO.Checked = True
                FillViewsSQL()
                FillTablesSQL()
            End If

        Else
            opCurrentDb.Checked = False
            opCurrentDb.Visible = False
            opExternal.Checked = True
            txtPath.Visible = True
            btnSearchDatabase.Visible = True
            cboVorhanden.Visible = True
            lblVorhanden.Visible = True

            Dim aryUnsorted() As MTGCComboBoxItem = Nothing

            cboVorhanden.Items.Clear()
            Dim io As Integer = 0

            Dim Zaehler As Integer
            Dim strEingabe As String = ""

            ' Same slot-to-index loading as in opExternal_Click: slot n fills index n-1, and
            ' unfilled slots before a filled one leave Nothing entries.
            For Zaehler = 0 To 7
                strEingabe = ReadMRU(Zaehler + 1)
                If isTextOK(strEingabe) Then
                    ReDim Preserve aryUnsorted(Zaehler)
                    aryUnsorted(Zaehler) = New MTGCComboBoxItem(strEingabe, Zaehler.ToString, "", "")
                End If
            Next
            'Array in Combo-Box einladen

            Try
                cboVorhanden.Items.AddRange(aryUnsorted)
            Catch ex As Exception

            End Try

        End If
    End Sub

    '' Gemeinsame Subs für SQL Server und Jet-DB

    Sub MakeAusgabe()

        ' Rebuilds the template from scratch: resolves names and the database path, builds the
        ' loop via ColumnsInQuelle (or a placeholder loop in SQL mode), then the header, SQL
        ' lines, connection, recordset open and closing pieces, and joins them in that order.
        Dim strDB As String

        SyntaxEdit1.Text = ""

        ' Outside SQL mode nothing is generated until a table or query is chosen; in SQL mode
        ' public_Objekt gets a non-empty value so later checks treat a source as present.
        If chkUseSQL.Checked = False Then
            If isTextOK(public_Objekt) = False Then
                Exit Sub
            End If
        Else
            public_Objekt = "A"
        End If

        ' An existing file named in the recent combo wins over txtPath; a missing one falls back
        ' to txtPath.
        If isTextOK(cboVorhanden.Text) = True Then
            If Dir(cboVorhanden.Text) <> "" Then
                strDB = cboVorhanden.Text
            Else
                strDB = txtPath.Text
            End If
        Else
            strDB = txtPath.Text
        End If
        public_Var_DB = txtDBS.Text
        public_Var_Rec = txtRST.Text
        public_ExterneDB = strDB
        public_VarSQL = txtSQL.Text

        ' ColumnsInQuelle reads the real field names, opening the current project or the external
        ' file depending on the selected option.
        If chkUseSQL.Checked = False Then
            If opCurrentDb.Checked = True Then
                ColumnsInQuelle(public_Objekt, False)
            End If
            If opExternal.Checked = True Then
                ColumnsInQuelle(public_Objekt, True)
            End If
        Else
            ' In SQL mode there is no source whose fields could be read, so the loop gets a single
            ' commented-out Debug.Print with a placeholder field name and always uses Do While
            ' Not.
            public_Fields = "    Do While Not " & public_Var_Rec & ".EOF" & vbNewLine
            public_Fields = public_Fields & "        'Debug.Print " & public_Var_Rec & ".Fields(""" & My.Resources.Texte.AssiRecordsetRstField & """)" & vbNewLine
            public_Fields = public_Fields & "        " & public_Var_Rec & ".MoveNext" & vbNewLine
            public_Fields = public_Fields & "    Loop" & vbNewLine
            public_Fields = public_Fields & vbNewLine
        End If

        ' ADO templates declare and create a connection named cnn plus the recordset; DAO
        ' templates declare the database and recordset variables.
        If opADO.Checked = True Then
            public_Kopf = "    Dim cnn As ADODB.Connection" & vbNewLine
            public_Kopf = public_Kopf & "    Dim " & public_Var_Rec & " As ADODB.Recordset" & vbNewLine & vbNewLine
            public_Kopf = public_Kopf & "    Set cnn = New ADODB.Connection" & vbNewLine
            public_Kopf = public_Kopf & "    Set " & public_Var_Rec & " = New ADODB.Recordset" & vbNewLine & vbNewLine
        ElseIf opDAO.Checked = True Then
            public_Kopf = "    Dim " & public_Var_DB & " As DAO.Database" & vbNewLine
            public_Kopf = public_Kopf & "    Dim " & public_Var_Rec & " As DAO.Recordset" & vbNewLine & vbNewLine
        End If

        If opCurrentDb.Checked = True Then
            If opDAO.Checked = True Then
                ' DAO on the current database uses CurrentDb(); ADO reuses
                ' CurrentProject.Connection.
                public_OpenDB = "    Set " & public_Var_DB & " = CurrentDb() " & vbCrLf
            ElseIf opADO.Checked = True Then
                public_OpenDB = "    cnn.Open CurrentProject.Connection" & vbNewLine & vbNewLine
            End If

        ElseIf opExternal.Checked = True Then
            If opDAO.Checked = True Then
                ' For an external file the path is written into the generated code as a quoted
                ' literal: DAO opens it via Workspaces(0), ADO through an ACE OLEDB connection
                ' string.
                public_OpenDB = "    Set " & public_Var_DB & " = Workspaces(0).OpenDatabase(""" & public_ExterneDB & """)" & vbCrLf
            ElseIf opADO.Checked = True Then
                public_OpenDB = "    cnn.Open ""Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & public_ExterneDB & ";Persist Security Info=False;""" & vbNewLine & vbNewLine
            End If
        End If


        ' By default the template declares the SQL variable and adds a commented-out assignment
        ' with a placeholder statement; the DAO table/query branch below blanks both.
        public_SQLDeklaration = "    Dim " & public_VarSQL & " As String" & vbCrLf
        public_SQL_String = "    '" & public_VarSQL & " = """ & My.Resources.Texte.AssiRecordsetYourSQL & """" & vbNewLine & vbNewLine
        ' Code-Vorlage Recordset öffnen
        public_OpenREC = ""
        If chkUseSQL.Checked = True Then
            If opDAO.Checked = True Then
                If txtSQL.Text = "" Then
                    public_VarSQL = "strSQL"
                End If
                ' In SQL mode the recordset opens from the SQL variable: DAO as a dynaset, ADO on
                ' cnn with default cursor and lock.
                public_OpenREC = "    Set " & public_Var_Rec & " = " & public_Var_DB & ".OpenRecordset(" & public_VarSQL & " , dbOpenDynaset)" & vbNewLine & vbNewLine
            ElseIf opADO.Checked = True Then
                If txtSQL.Text = "" Then
                    public_VarSQL = "strSQL"
                End If
                public_OpenREC = "    " & public_Var_Rec & ".Open " & public_VarSQL & ", cnn" & vbNewLine & vbNewLine
            End If
        ElseIf chkUseSQL.Checked = False Then
            If opDAO.Checked = True Then
                If public_Objekt <> "" Then
                    public_SQLDeklaration = ""
                    public_SQL_String = ""

                    ' DAO opens the named table or query directly as a dynaset, so no SQL variable
                    ' is needed.
                    public_OpenREC = "    Set " & public_Var_Rec & " = " & public_Var_DB & ".OpenRecordset(""" & public_Objekt & """ , dbOpenDynaset)" & vbNewLine & vbNewLine
                Else
                    public_OpenREC = "    Set " & public_Var_Rec & " = " & public_Var_DB & ".OpenRecordset(" & public_VarSQL & ")" & vbNewLine & vbNewLine
                End If
            ElseIf opADO.Checked = True Then
                If txtSQL.Text = "" Then
                    public_VarSQL = "strSQL"
                End If

                ' ADO builds a SELECT over the source in brackets; with source Kunden and names
                ' strSQL and rst this yields strSQL = "SELECT * FROM [Kunden]; " and rst.Open
                ' strSQL, cnn, adOpenDynamic, adLockOptimistic.
                public_SQL_String = "    " & public_VarSQL & " = ""SELECT * FROM [" & public_Objekt & "]; """ & vbNewLine
                public_OpenREC = public_OpenREC & "    " & public_Var_Rec & ".Open " & public_VarSQL & ", cnn, adOpenDynamic, adLockOptimistic " & vbNewLine & vbNewLine
            End If
        End If
        ' ADO closing code closes and releases both recordset and connection.
        If opADO.Checked = True Then
            ' Code-Vorlage Schluss
            public_Schluss = "    " & public_Var_Rec & ".Close" & vbNewLine
            public_Schluss = public_Schluss & "    Set " & public_Var_Rec & " = Nothing" & vbNewLine
            public_Schluss = public_Schluss & "    cnn.Close" & vbNewLine
            public_Schluss = public_Schluss & "    Set cnn = Nothing" & vbNewLine
        ElseIf opDAO.Checked = True Then
            ' DAO on an external file also closes and releases the opened database; for the
            ' current database the variable is only set to Nothing, without Close.
            If opExternal.Checked = True Then
                ' Code-Vorlage Schluss
                public_Schluss = "    " & public_Var_Rec & ".Close" & vbNewLine
                public_Schluss = public_Schluss & "    Set " & public_Var_Rec & " = Nothing" & vbNewLine
                public_Schluss = public_Schluss & "    " & public_Var_DB & ".Close" & vbNewLine
                public_Schluss = public_Schluss & "    Set " & public_Var_DB & " = Nothing" & vbNewLine
            Else

                ' Code-Vorlage Schluss
                public_Schluss = "    " & public_Var_Rec & ".Close" & vbNewLine
                public_Schluss = public_Schluss & "    Set " & public_Var_Rec & " = Nothing" & vbNewLine
                public_Schluss = public_Schluss & "    Set " & public_Var_DB & " = Nothing" & vbNewLine
            End If
        End If
        ' The pieces are joined in the order the VBA needs: declarations first, then the SQL text,
        ' opening the database, opening the recordset, the loop and the cleanup.
        SyntaxEdit1.Text = "    ' Created by DORVAFEN Tools 2010" & vbNewLine & vbNewLine & _
            public_Kopf & _
            public_SQLDeklaration & _
            public_SQL_String & _
            public_OpenDB & _
            public_OpenREC & _
            public_Fields & _
            public_Schluss
        public_Ausgabe = SyntaxEdit1.Text

    End Sub

    ''' <summary>
    ''' Opens the given table or query read-only, with a static cursor, only to read its field
    ''' names, and appends one Debug.Print line per field to public_Fields between the loop header
    ''' and MoveNext/Loop.
    ''' </summary>
    Sub ColumnsInQuelle(ByVal Quelle_Name As String, ByVal bolExtern As Boolean)


        Dim rst As ADODB.Recordset
        Dim cmd As ADODB.Command
        Dim cnn As ADODB.Connection
        Dim fld As ADODB.Field
        Dim zaehler As Integer
        Dim Optionswahl As OptionsRecordset

        Dim strExternerName As String

        Dim strRegWert1 As String = ""
        Dim strRegWert2 As String = ""

        ' Reads two stored flags that decide the loop style; their combined result is traced
        ' below.
        strRegWert1 = ReadRecordsetOptions(OptionsRecordset.UseDoUntil)

        strRegWert2 = ReadRecordsetOptions(OptionsRecordset.UseDoWhile)

        ' The Do While flag is applied first: "1" selects Do While, any other non-empty value Do
        ' Until.
        If isTextOK(strRegWert2) = False Then
            ' bleibt, wie es war: Do While .. Loop

        Else
            If strRegWert2 = "1" Then
                Optionswahl = OptionsRecordset.UseDoWhile
            Else
                Optionswahl = OptionsRecordset.UseDoUntil
            End If
        End If

        ' The Do Until flag is applied second and wins: with both flags "1" the result is Do
        ' Until; with Until "0" and While "1" it is Do While.
        If isTextOK(strRegWert1) = False Then
            ' nichts machen
        Else
            If strRegWert1 = "1" Then
                Optionswahl = OptionsRecordset.UseDoUntil
            Else
                Optionswahl = OptionsRecordset.UseDoWhile
            End If
        End If

        ' With both flags empty the loop style falls back to Do While.
        If isTextOK(strRegWert1 & strRegWert2) = False Then
            ' Default
            Optionswahl = OptionsRecordset.UseDoWhile
        End If

        ' Same path resolution as in MakeAusgabe, repeated so the external connection below uses
        ' the current choice.
        If isTextOK(cboVorhanden.Text) = True Then
            If Dir(cboVorhanden.Text) <> "" Then
                strExternerName = cboVorhanden.Text
            Else
                strExternerName = txtPath.Text
            End If
        Else
            strExternerName = txtPath.Text
        End If

        public_ExterneDB = strExternerName

        If Optionswahl = OptionsRecordset.UseDoWhile Then
            'Code-Vorlage Do while no eof
            public_Fields = "    Do While Not " & public_Var_Rec & ".EOF" & vbNewLine
        Else
            ''Code-Vorlage Do until eof
            public_Fields = "    Do Until " & public_Var_Rec & ".EOF" & vbNewLine
        End If

        rst = New ADODB.Recordset
        cmd = New ADODB.Command
        cnn = New ADODB.Connection

        ' The source name is put in brackets, so names with spaces still form a valid statement.
        cmd.CommandText = "SELECT * FROM [" & Quelle_Name & "] "

        ' The current database uses the Access project's own connection; an external file gets its
        ' own ACE OLEDB connection, closed again at the end.
        If bolExtern = False Then
            cmd.ActiveConnection = accessApplication.CurrentProject.Connection
        Else

            'Open the connection
            Dim dbstr As String

            dbstr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & public_ExterneDB & ";Persist Security Info=False;"
            cnn.Open(dbstr, "", "", -1)
            'make link between rst and current connection
            cmd.ActiveConnection = cnn

        End If

        Try

            ' For a source with fields ID and Name and recordset name rst, the loop body gets
            ' Debug.Print rst.Fields("ID") and Debug.Print rst.Fields("Name").
            rst.Open(cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly)

            For zaehler = 0 To rst.Fields.Count - 1
                fld = rst.Fields(zaehler)

                'Code-Vorlage
                public_Fields = public_Fields & "        Debug.Print " & public_Var_Rec & ".Fields(""" & fld.Name & """)" & vbNewLine
            Next
            'Code-Vorlage
            public_Fields = public_Fields & "        " & public_Var_Rec & ".MoveNext" & vbNewLine
            public_Fields = public_Fields & "    Loop" & vbNewLine
            public_Fields = public_Fields & vbNewLine

        Catch ex As Exception
            ' When the source cannot be opened the user is told, and the loop still gets a
            ' commented placeholder field line so the template stays complete.
            MsgBox(GetMessageBoxMessage(My.Resources.Texte.AssiRecordsetDQ), vbCritical + vbOKOnly, My.Resources.Texte.AssiRecordsetCaption)

            'Code-Vorlage
            public_Fields = public_Fields & "        'Debug.Print " & public_Var_Rec & ".Fields(""" & My.Resources.Texte.AssiRecordsetRstField & """)" & vbNewLine
            public_Fields = public_Fields & "        " & public_Var_Rec & ".MoveNext" & vbNewLine
            public_Fields = public_Fields & "    Loop" & vbNewLine
            public_Fields = public_Fields & vbNewLine
        End Try

        ' The connection opened for an external file is closed, and rst with it. rst.Close raises
        ' on a closed recordset, as when the open above failed, and the empty Catch covers that.
        If bolExtern Then cnn.Close()
        Try
            rst.Close()
            rst = Nothing
            cmd = Nothing
            cnn = Nothing
            fld = Nothing
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Lists the queries of the chosen database into cboQuerys and returns how many were added; it
    ''' also clears the current selection and resets the label to the query caption.
    ''' </summary>
    Public Function fnc_HoleQuerys() As Integer

        Dim zaehler As Integer = 0
        Dim QD As Object
        Dim strDB As String
        Dim stFunction As String = "fnc_HoleQuerys"

        cboQuerys.Text = ""
        cboQuerys.Items.Clear()
        public_Objekt = ""
        lblQueries.Text = My.Resources.Texte.AssiRecordsetCaptionAbfragen

        ' Cleared here on every run so an earlier failure does not block fnc_HoleTables for a
        ' newly chosen file.
        bolGlobalError = False

        If isTextOK(cboVorhanden.Text) = True Then
            If Dir(cboVorhanden.Text) <> "" Then
                strDB = cboVorhanden.Text
            Else
                strDB = txtPath.Text
            End If
        Else
            strDB = txtPath.Text
        End If

        ' Query Count
        If opCurrentDb.Checked = True Then
            ' The current database is read through the Access application's AllQueries collection;
            ' names that isTextOK rejects are skipped.
            For Each QD In accessApplication.CurrentData.AllQueries
                Dim sTemp As String
                sTemp = "" & QD.name
                If isTextOK(sTemp) = True Then
                    cboQuerys.Items.Add(sTemp)
                    zaehler = zaehler + 1
                End If
            Next

        Else
            ' An external file is opened through a new DAO engine, and its QueryDefs are listed.
            Dim DB1 As DBEngine
            Dim DB As Database = Nothing
            DB1 = New DBEngineClass
            Try
                DB = DB1.OpenDatabase(strDB, 2)
                For Each QD In DB.QueryDefs
                    Dim sTemp As String
                    sTemp = "" & QD.name
                    If isTextOK(sTemp) = True Then

                        'nur diesen Eintrag, den MS nicht will!
                        If Microsoft.VisualBasic.Left((QD.Name), 4) <> "~sq_" Then
                            cboQuerys.Items.Add(sTemp)
                            zaehler = zaehler + 1
                        End If
                    End If
                Next
            Catch ex As Exception
                ' A file that cannot be opened is reported, and bolGlobalError stops the following
                ' table listing.
                MsgBox(GetMessageBoxMessage(My.Resources.Texte.strAccessDateioffen), vbCritical + vbOKOnly, My.Resources.Texte.AssiRecordsetCaption)
                bolGlobalError = True
            End Try

            ' DB stays Nothing when opening failed, so Close is wrapped and its exception ignored.
            Try
                DB.Close()
                QD = Nothing
                DB1 = Nothing
                DB = Nothing
            Catch ex As Exception

            End Try
        End If
        Return zaehler
    End Function


    ''' <summary>
    ''' Lists the tables of the chosen database into cboTables, leaving out names beginning with
    ''' "MSys", and returns how many were added; it returns 0 at once when fnc_HoleQuerys could not
    ''' open the file.
    ''' </summary>
    Public Function fnc_HoleTables() As Integer

        Dim zaehler As Integer = 0
        Dim TD As Object
        Dim strDB As String
        Dim stFunction As String = "fnc_HoleTables"

        cboTables.Text = ""
        cboTables.Items.Clear()
        public_Objekt = ""

        If isTextOK(cboVorhanden.Text) = True Then
            If Dir(cboVorhanden.Text) <> "" Then
                strDB = cboVorhanden.Text
            Else
                strDB = txtPath.Text
            End If
        Else
            strDB = txtPath.Text
        End If

        If bolGlobalError = True Then
            Exit Function

        End If

        If opCurrentDb.Checked = True Then
            Dim sTemp As String
            For Each TD In accessApplication.CurrentData.AllTables
                sTemp = "" & TD.name
                If isTextOK(sTemp) = True Then
                    If Microsoft.VisualBasic.Left((TD.Name), 4) <> "MSys" Then
                        cboTables.Items.Add(sTemp)
                        zaehler = zaehler + 1
                    End If
                End If
            Next
        Else
            ' The external file is opened again here, independently of fnc_HoleQuerys, and closed
            ' after listing.
            Dim DB1 As DBEngine
            Dim DB As Database
            DB1 = New DBEngineClass
            DB = DB1.OpenDatabase(strDB, 2)
            For Each TD In DB.TableDefs
                Dim sTemp As String
                sTemp = "" & TD.name
                'nur diesen Eintrag, den MS nicht will!
                If isTextOK(sTemp) = True Then
                    If Microsoft.VisualBasic.Left((TD.Name), 4) <> "MSys" Then
                        cboTables.Items.Add(sTemp)
                        zaehler = zaehler + 1
                    End If
                End If
            Next

            Try
                DB.Close()
                TD = Nothing
                DB1 = Nothing
                DB = Nothing
            Catch ex As Exception

            End Try
        End If
        Return zaehler
    End Function

    ''' <summary>
    ''' SQL Server counterpart of the table listing: reads the current project's AllTables and
    ''' leaves out names beginning with "MSys"; it does not touch public_Objekt.
    ''' </summary>
    Private Sub FillTablesSQL()
        cboTables.Text = ""
        cboTables.Items.Clear()

        Dim TD As Object
        For Each TD In accessApplication.CurrentData.AllTables
            Dim sTemp As String
            sTemp = "" & TD.name
            If isTextOK(sTemp) = True Then
                'nur diesen Eintrag, den MS nicht will!
                If Microsoft.VisualBasic.Left((TD.Name), 4) <> "MSys" Then
                    cboTables.Items.Add(sTemp)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' SQL Server counterpart of the query listing: lists AllViews and switches the label to the
    ''' views caption, which fnc_HoleQuerys switches back.
    ''' </summary>
    Private Sub FillViewsSQL()
        cboQuerys.Text = ""
        cboQuerys.Items.Clear()
        lblQueries.Text = My.Resources.Texte.AssiRecordsetCaptionViews

        Dim QD As Object
        For Each QD In accessApplication.CurrentData.AllViews
            Dim sTemp As String
            sTemp = "" & QD.name
            If isTextOK(sTemp) = True Then
                cboQuerys.Items.Add(sTemp)
            End If
        Next

    End Sub
#End Region
#Region " Gemeinsame Subs für Externe DBs "

    ''' <summary>
    ''' Moves the given file to the top of the eight recent-file slots and reloads the combo from
    ''' them; CheckMRU's result picks the case.
    ''' </summary>
    Sub AddMRU(ByVal strNewFile As String)
        Dim aryUnsorted() As MTGCComboBoxItem = Nothing
        Dim zaehler As Integer = 0

        Dim strArray(7) As String
        Dim strSortArray(7) As String

        Dim i As Integer = 0
        Dim Zaehler2 As Integer

        ' A result of 0 means the file is not stored yet, 1 leaves the list as it is, and any
        ' other value moves the file from its current slot to the front.
        Dim io As Integer = CheckMRU(strNewFile)

        '' Datei ist noch nicht erfasst
        If io = 0 Then
            '' Hochschieben und die neue Datei nach oben schreiben
            SaveMRU(8, ReadMRU(7))
            SaveMRU(7, ReadMRU(6))
            SaveMRU(6, ReadMRU(5))
            SaveMRU(5, ReadMRU(4))
            SaveMRU(4, ReadMRU(3))
            SaveMRU(3, ReadMRU(2))
            SaveMRU(2, ReadMRU(1))

            SaveMRU(1, strNewFile)

            cboVorhanden.Items.Clear()
            Dim strTemp1 As String
            For Zaehler2 = 0 To 7
                strTemp1 = ReadMRU(Zaehler2 + 1)
                If isTextOK(strTemp1) = True Then
                    ReDim Preserve aryUnsorted(Zaehler2)
                    aryUnsorted(Zaehler2) = New MTGCComboBoxItem(strTemp1, Zaehler2.ToString, "", "")
                End If
            Next

        Else

            '' Datei schon in der Liste!
            If io = 1 Then
                '' Nichts machen...


            Else

                ' The file's old position is blanked, and the remaining entries are packed behind
                ' it at index 0; with A,B,C stored, re-adding C gives C,A,B.
                For i = 0 To 7
                    If Not ReadMRU(i + 1) = strNewFile Then
                        strArray(i) = ReadMRU(i + 1)
                    Else
                        strArray(i) = ""
                    End If
                Next

                strSortArray(0) = strNewFile
                zaehler = zaehler + 1

                For i = 0 To 7
                    If strArray(i) <> "" Then
                        strSortArray(zaehler) = strArray(i)
                        zaehler = zaehler + 1
                    End If
                Next

                ' All slots are first overwritten with a single space so no stale entry survives
                ' below the packed list.
                For Zaehler2 = 1 To 8
                    SaveMRU(Zaehler2, " ")
                Next

                SaveMRU(1, strSortArray(0))

                For Zaehler2 = 2 To 8
                    SaveMRU(Zaehler2, strSortArray(Zaehler2 - 1))
                Next

                cboVorhanden.Items.Clear()
                Dim strTemp1 As String
                For Zaehler2 = 0 To 7
                    strTemp1 = ReadMRU(Zaehler2 + 1)
                    If isTextOK(strTemp1) = True Then
                        ReDim Preserve aryUnsorted(Zaehler2)
                        aryUnsorted(Zaehler2) = New MTGCComboBoxItem(strTemp1, Zaehler2.ToString, "", "")
                    End If
                Next
            End If
        End If

        Try
            cboVorhanden.Items.AddRange(aryUnsorted)
        Catch ex As Exception

        End Try

    End Sub 'AddMRU


    ''' <summary>
    ''' Removes the given file from the recent-file slots, packing the rest to the front and
    ''' reloading the combo; a file that CheckMRU reports as not stored changes nothing.
    ''' </summary>
    Sub DeleteMRU(ByVal strOldFile As String)
        Dim aryUnsorted() As MTGCComboBoxItem = Nothing
        Dim zaehler As Integer = 0

        Dim strArray(7) As String
        Dim strSortArray(7) As String

        Dim i As Integer = 0
        Dim Zaehler2 As Integer

        Dim io As Integer = CheckMRU(strOldFile)

        '' Datei ist noch nicht erfasst
        If io = 0 Then
            ' nix machen

        Else
            '' Datei schon in der Liste!

            For i = 0 To 7
                If ReadMRU(i + 1) = strOldFile Then
                    strArray(i) = ""
                Else
                    strArray(i) = ReadMRU(i + 1)
                End If
            Next


            ' Non-empty entries are packed in their old order; with A,B,C stored, deleting B gives
            ' A,C.
            For i = 0 To 7
                If strArray(i) <> "" Then
                    strSortArray(zaehler) = strArray(i)
                    zaehler = zaehler + 1
                End If
            Next

            ' Every slot is blanked with a space first, and only packed entries are written back,
            ' so the freed trailing slots keep the space.
            For Zaehler2 = 1 To 8
                SaveMRU(Zaehler2, " ")
            Next

            Dim strTempWert As String
            For Zaehler2 = 1 To 8
                strTempWert = strSortArray(Zaehler2 - 1)
                If strTempWert <> "" Then
                    SaveMRU(Zaehler2, strTempWert)
                End If
            Next

            cboVorhanden.Items.Clear()
            Dim strTemp1 As String
            For Zaehler2 = 0 To 7
                strTemp1 = ReadMRU(Zaehler2 + 1)
                If isTextOK(strTemp1) = True Then
                    ReDim Preserve aryUnsorted(Zaehler2)
                    aryUnsorted(Zaehler2) = New MTGCComboBoxItem(strTemp1, Zaehler2.ToString, "", "")
                End If
            Next
        End If

        ' As in the other loaders, any exception from AddRange is ignored and the combo stays
        ' empty.
        Try
            cboVorhanden.Items.AddRange(aryUnsorted)
        Catch ex As Exception

        End Try

    End Sub

#End Region


End Class
