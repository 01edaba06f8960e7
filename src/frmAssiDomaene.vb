''' <summary>
''' Walks the user through a three-step wizard that builds a domain aggregate call such as DSum
''' ("[Field]", "[Source]", "criteria") over a table, query or view of the database reached through
''' accessApplication. On step 1 the user picks a source, which sets public_Objekt and
''' public_ObjektName. Next then loads that source's columns into the combos for step 2. Leaving
''' step 2 copies the criterion controls into the p_strDME arrays through SpeichereWerte, and only
''' then does CreateFunction_ assemble the text, because CreateKriterium_ reads those arrays. Step 3
''' inserts the text into a module or copies it to the clipboard, after MakroText re-reads the
''' stored options and may rename the function.
''' </summary>
Public Class frmAssiDomaene
    ''' <summary>
    ''' Setpage hides Next once iAktPage equals this value, so the Next and Back buttons only move
    ''' between pages 1 and 3.
    ''' </summary>
    Public maxPages As Integer = 3
    ''' <summary>
    ''' Current wizard page, starting at 1. The load handler and the Next and Back handlers change
    ''' it, and Setpage then shows the matching page.
    ''' </summary>
    Public iAktPage As Integer
    ''' <summary>
    ''' Set at load from AllViews(). False takes the branch that lists tables and queries and writes
    ''' # date literals. True lists tables and views and writes quoted dd/MM/yyyy dates.
    ''' </summary>
    Public public_SQLServer As Boolean
    ''' <summary>
    ''' Holds "T", "Q" or "V", set by the list fillers and the option handlers. Setpage uses it to
    ''' word the page 2 caption.
    ''' </summary>
    Public public_Objekt As String
    ''' <summary>
    ''' Name of the selected list entry. It is placed in brackets in every SELECT and in the
    ''' generated call, and it is cleared whenever the source kind changes.
    ''' </summary>
    Public public_ObjektName As String
    Public strUebergabeString As String

    ''' <summary>
    ''' The four criterion rows, indexed 0 to 3 and filled by SpeichereWerte. Index 0 of
    ''' p_strDME_OrAnd is never set, because the first row used takes no connector.
    ''' </summary>
    Public p_strDME_Operator(3) As String
    Public p_strDME_Ausdruck(3) As String
    Public p_strDME_OrAnd(3) As String
    Public p_strDME_Feld(3) As String
    ''' <summary>
    ''' Index of the checked op radio button. op2 shows rows 0 to 2, so this is the number of
    ''' visible rows minus one. CreateKriterium_ does not read it and decides each row by its empty
    ''' field or operator instead.
    ''' </summary>
    Public p_bytDME_Option As Byte

    ''' <summary>
    ''' Option values as the strings "0" or "1", normalised by HoleOptionsValues.
    ''' </summary>
    Public strOLD_UseReplacement As String
    Public strOLD_UseJP As String
    Public strOLD_UseTB As String

    ''' <summary>
    ''' Draws a dark gray line along the bottom edge of Panel2 and the top edge of Panel1, each as
    ''' wide as the form, using a fresh Graphics object per panel on every paint.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim g As Graphics
        Dim myPen As New Pen(Color.DarkGray)
        Dim linePoint1 As New Point(0, Panel2.Height - 1)
        Dim linePoint2 As New Point(Me.Width, Panel2.Height - 1)
        g = Panel2.CreateGraphics
        g.DrawLine(myPen, linePoint1, linePoint2)
        g.Dispose()

        Dim linePoint3 As New Point(0, 0)
        Dim linePoint4 As New Point(Me.Width, 0)
        g = Panel1.CreateGraphics
        g.DrawLine(myPen, linePoint3, linePoint4)

        ' Clean up any resources being used.
        myPen.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Shows page 1 with Table preselected, clears and disables all criterion rows, and keeps Next
    ''' disabled until a source is chosen in the list.
    ''' </summary>
    Private Sub frmAssiDomaene_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Resources:
        Me.Text = My.Resources.Texte.AssiDomaenenEditorCaption
        Me.lblCaption.Text = My.Resources.Texte.AssiDomaenenEditorLblCaption
        Me.lblDescription1.Text = My.Resources.Texte.AssiDomaenenEditorLblDescription1
        Me.lblDescription2.Visible = False

        iAktPage = 1
        Setpage()
        opTable.Checked = True

        chkUseKriterium.Checked = False
        BlendeAus()
        btnNext.Enabled = False
        ' public_SQLServer must be known before the list is filled, because it decides which
        ' filler runs here and in the option handlers.
        public_SQLServer = AllViews()

        If public_SQLServer = False Then
            fnc_HoleTables()
        Else
            FillTablesSQL()
        End If

    End Sub

    ''' <summary>
    ''' Moving to page 2 needs the source's columns to load. Moving to page 3 needs a function and a
    ''' field, and a criterion that can be built. Each failure lowers iAktPage again, so the Setpage
    ''' call redraws the page that was showing.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        iAktPage = iAktPage + 1
        If iAktPage = 2 Then
            ' A failed column load lowers the page back to 1, and the Setpage at the end of this
            ' handler redraws it.
            If Not ColumnsInQuelle() Then iAktPage = iAktPage - 1
        End If

        If iAktPage = 3 Then
            If Not isTextOK(cboDFunction.Text) Then
                MsgBox(My.Resources.Texte.AssiDomaenenEditorErrNoFunction, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, My.Resources.Texte.AssiDomaenenEditorCaption)
                iAktPage = iAktPage - 1
                Setpage()
                cboDFunction.Focus()
                Exit Sub
            End If
            If Not isTextOK(cboField.Text) Then
                MsgBox(My.Resources.Texte.AssiDomaenenEditorErrNoField, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, My.Resources.Texte.AssiDomaenenEditorCaption)
                iAktPage = iAktPage - 1
                Setpage()
                cboField.Focus()
                Exit Sub
            End If
            ' Must come before CreateFunction_, which builds the criteria from the arrays filled
            ' here and not from the controls.
            SpeichereWerte()
            ' A criterion on a field that is no column of the source, or with text that is no
            ' date on a date field, cannot be built: the error is shown and page 2 stays.
            Try
                CreateFunction_()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, My.Resources.Texte.AssiDomaenenEditorCaption)
                iAktPage = iAktPage - 1
                Setpage()
                Exit Sub
            End Try
        End If

        Setpage()


    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        iAktPage = iAktPage - 1
        Setpage()
    End Sub
    ''' <summary>
    ''' Hides all six panels, then shows and docks the one for iAktPage. On page 2 it also writes
    ''' the caption naming the chosen source.
    ''' </summary>
    Private Sub Setpage()
        Dim tmpCaption As String = ""
        Page1.Visible = False
        Page2.Visible = False
        Page3.Visible = False
        Page4.Visible = False
        Page5.Visible = False
        Page6.Visible = False

        Select Case iAktPage
            Case 1
                Page1.Visible = True
                Page1.Dock = DockStyle.Fill
                btnNext.Focus()
                btnBack.Enabled = False

            Case 2
                btnBack.Enabled = True
                Page2.Visible = True
                Page2.Dock = DockStyle.Fill
                ' Compares the first two letters of the UI culture tag, so "de-DE" and "de-AT"
                ' both get the German caption. A public_Objekt other than T, Q or V leaves only
                ' the word "Selected " or "Gewählte ".
                If Strings.Left(My.Application.UICulture.IetfLanguageTag, 2) = "de" Then
                    tmpCaption = "Gewählte "
                    Select Case public_Objekt
                        Case "T"
                            tmpCaption = tmpCaption & "Tabelle: " & Chr(34) & public_ObjektName & Chr(34)
                        Case "Q"
                            tmpCaption = tmpCaption & "Abfrage: " & Chr(34) & public_ObjektName & Chr(34)
                        Case "V"
                            tmpCaption = tmpCaption & "View: " & Chr(34) & public_ObjektName & Chr(34)
                    End Select
                    lblP2_1.Text = tmpCaption
                Else
                    ' if English or any other language is selected
                    tmpCaption = "Selected "
                    Select Case public_Objekt
                        Case "T"
                            tmpCaption = tmpCaption & "Table: " & Chr(34) & public_ObjektName & Chr(34)
                        Case "Q"
                            tmpCaption = tmpCaption & "Query: " & Chr(34) & public_ObjektName & Chr(34)
                        Case "V"
                            tmpCaption = tmpCaption & "View: " & Chr(34) & public_ObjektName & Chr(34)
                    End Select
                    lblP2_1.Text = tmpCaption
                End If

            Case 3
                btnBack.Enabled = True
                Page3.Visible = True
                Page3.Dock = DockStyle.Fill

            Case 4
                btnBack.Enabled = True
                Page4.Visible = True
                Page4.Dock = DockStyle.Fill

            Case 5
                btnBack.Enabled = True
                Page5.Visible = True
                Page5.Dock = DockStyle.Fill

            Case 6
                btnBack.Enabled = True
                Page6.Visible = True
                Page6.Dock = DockStyle.Fill

        End Select

        ' On the last page, Insert and Copy replace Next.
        If iAktPage = maxPages Then
            btnInsert.Visible = True
            btnInsert.Focus()
            btnNext.Visible = False

            cmdCopy.Visible = True
        Else
            btnInsert.Visible = False
            btnNext.Visible = True

            cmdCopy.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Normalises the three stored options. When UseReplacement is "1", exactly one of UseJP and
    ''' UseTB ends up "1". Example: "1", "0", "" gives JP "0" and TB "1". Example: "1", "", "" turns
    ''' UseReplacement back to "0".
    ''' </summary>
    Private Sub HoleOptionsValues()
        'Ermittlung der aktuellen Programmoptionen Domänenassistent:
        strOLD_UseReplacement = ReadDAOptions(OptionsDomainAssi.UseReplacement)
        strOLD_UseJP = ReadDAOptions(OptionsDomainAssi.UseJP)
        strOLD_UseTB = ReadDAOptions(OptionsDomainAssi.UseTB)

        If Not isTextOK(strOLD_UseReplacement) Then
            strOLD_UseReplacement = "0" 'Default-Wert
        ElseIf strOLD_UseReplacement = "1" Then 'UseReplacement = True
            If Not isTextOK(strOLD_UseJP) And Not isTextOK(strOLD_UseTB) Then
                strOLD_UseReplacement = "0" 'Default-Wert
            ElseIf Not isTextOK(strOLD_UseJP) Then
                strOLD_UseJP = "0"
                strOLD_UseTB = "1"
            Else 'Zwischenlösung:
                If strOLD_UseJP = "1" Then 'JP ersetzen
                    strOLD_UseJP = "1"
                    strOLD_UseTB = "0"
                Else 'TB verwenden
                    strOLD_UseJP = "0"
                    strOLD_UseTB = "1"
                End If
            End If
        Else
            strOLD_UseReplacement = "0" 'Default-Wert
        End If
    End Sub
    ''' <summary>
    ''' Finds each control by name inside GroupBox1, e.g. "txtAusdruck2" or "cboOrAnd3". All four
    ''' rows are copied whether enabled or not. If no radio button is checked, p_bytDME_Option keeps
    ''' its earlier value.
    ''' </summary>
    Public Sub SpeichereWerte()
        Dim i As Integer
        Dim curRadio As RadioButton
        'Speicherung der gewählten Objekte:

        For i = 0 To 3
            p_strDME_Ausdruck(i) = GroupBox1.Controls("txtAusdruck" & i.ToString).Text
            p_strDME_Feld(i) = GroupBox1.Controls("cboCriteria" & i.ToString).Text
            p_strDME_Operator(i) = GroupBox1.Controls("cboOperator" & i.ToString).Text
            curRadio = GroupBox1.Controls("op" & i.ToString)
            If curRadio.Checked Then p_bytDME_Option = CByte(i)
        Next
        For i = 1 To 3
            p_strDME_OrAnd(i) = GroupBox1.Controls("cboOrAnd" & i.ToString).Text

        Next

    End Sub
    ''' <summary>
    ''' Builds the whole criteria argument, including its outer double quotes. Rows with an empty
    ''' field or operator are skipped, and the first row used gets no And/Or connector. Example: row 0 Name =
    ''' Smith on a text field and row 1 And Qty &gt; 5 on a numeric field give "[Name] = 'Smith' And
    ''' [Qty] &gt; 5". With no usable row the result is just two quote characters.
    ''' </summary>
    Public Function CreateKriterium_() As String
        Dim i As Byte
        Dim q As String = Chr(34)

        Dim varKriterium As String = q

        i = 0
        If Not p_strDME_Feld(i) = "" AndAlso Not p_strDME_Operator(i) = "" Then
            varKriterium = varKriterium & "[" & p_strDME_Feld(i) & "] " & p_strDME_Operator(i) & " " & CreateAusdruck_(public_ObjektName, p_strDME_Feld(i), p_strDME_Ausdruck(i))
        End If
        i = 1
        If Not p_strDME_Feld(i) = "" AndAlso Not p_strDME_Operator(i) = "" Then
            ' The row gets a plain "[" only while varKriterium still holds just the opening quote,
            ' i.e. when no earlier row was used. Otherwise the row's And/Or value comes first.
            varKriterium = varKriterium & IIf(varKriterium = q, "[", " " & p_strDME_OrAnd(i) & " [") & p_strDME_Feld(i) & "] " & p_strDME_Operator(i) & " " & CreateAusdruck_(public_ObjektName, p_strDME_Feld(i), p_strDME_Ausdruck(i))
        End If
        i = 2
        If Not p_strDME_Feld(i) = "" AndAlso Not p_strDME_Operator(i) = "" Then
            varKriterium = varKriterium & IIf(varKriterium = q, "[", " " & p_strDME_OrAnd(i) & " [") & p_strDME_Feld(i) & "] " & p_strDME_Operator(i) & " " & CreateAusdruck_(public_ObjektName, p_strDME_Feld(i), p_strDME_Ausdruck(i))
        End If
        i = 3
        If Not p_strDME_Feld(i) = "" AndAlso Not p_strDME_Operator(i) = "" Then
            varKriterium = varKriterium & IIf(varKriterium = q, "[", " " & p_strDME_OrAnd(i) & " [") & p_strDME_Feld(i) & "] " & p_strDME_Operator(i) & " " & CreateAusdruck_(public_ObjektName, p_strDME_Feld(i), p_strDME_Ausdruck(i))
        End If

        varKriterium = varKriterium & q
        CreateKriterium_ = varKriterium

    End Function

    ''' <summary>
    ''' Formats one criterion value by the column's type code from TypeInQuelle_. Codes the code
    ''' labels as text types are wrapped in single quotes. Date types get the date-literal form for
    ''' the current branch. Anything else, such as a number, is inserted as typed, so "5" stays 5.
    ''' </summary>
    Public Function CreateAusdruck_(ByVal Quelle_Name As String, ByVal Field_Name As String, ByVal Ausdruck_Name As String)
        Dim tmpAusdruck As String = ""

        If public_SQLServer = False Then 'MS-Access
            Select Case TypeInQuelle_(Quelle_Name, Field_Name)
                Case 10, 12, 200, 202, 129
                    tmpAusdruck = tmpAusdruck & "'" & Ausdruck_Name & "'"
                Case 7, 133, 134, 135
                    If isTextOK(Ausdruck_Name) Then
                        ' CDate parses with the current culture and throws on text it cannot read.
                        ' btnNext_Click catches that and shows the error.
                        tmpAusdruck = tmpAusdruck & "#" & CreateDatumSQL_(CDate("" & Ausdruck_Name)) & "#"
                    Else
                        ' An empty date value gives a fixed placeholder literal instead of calling
                        ' CDate.
                        tmpAusdruck = tmpAusdruck & "#00/00/00#"
                    End If
                Case Else
                    tmpAusdruck = tmpAusdruck & Ausdruck_Name
            End Select
        Else 'SQL-Server
            Select Case TypeInQuelle_(Quelle_Name, Field_Name)
                Case 10, 12, 200, 202, 129 'Text-Typen
                    tmpAusdruck = tmpAusdruck & "'" & Ausdruck_Name & "'"

                Case 7, 133, 134, 135 'Datums-/Zeitangaben
                    If isTextOK(Ausdruck_Name) Then
                        ' Day and month change order in this branch. A date with day 7 and month 3
                        ' becomes '07/03/yyyy' here but #03/07/yyyy# in the other branch.
                        tmpAusdruck = tmpAusdruck & "'" & CreateDatumSQLServer_(CDate("" & Ausdruck_Name)) & "'"
                    Else
                        tmpAusdruck = tmpAusdruck & "'00/00/00'"
                    End If

                Case Else 'numerische Datentypen
                    tmpAusdruck = tmpAusdruck & Ausdruck_Name

            End Select
        End If

        CreateAusdruck_ = tmpAusdruck
    End Function
    ''' <summary>
    ''' Builds MM/dd/yyyy with literal slashes, so the result does not depend on the culture's date
    ''' separator. Month 3 and day 7 give "03/07/" followed by the four-digit year. If formatting
    ''' fails, it falls back to CStr in the current culture.
    ''' </summary>
    Public Function CreateDatumSQL_(ByVal dat As Date) As String
        Try
            CreateDatumSQL_ = Format(dat, "MM") & "/" & Format(dat, "dd") & "/" & Format(dat, "yyyy")
        Catch ex As Exception
            CreateDatumSQL_ = CStr(dat)
        End Try
    End Function

    Public Function CreateDatumSQLServer_(ByVal dat As Date) As String
        Try
            CreateDatumSQLServer_ = Format(dat, "dd") & "/" & Format(dat, "MM") & "/" & Format(dat, "yyyy")
        Catch ex As Exception
            CreateDatumSQLServer_ = CStr(dat)
        End Try
    End Function
    ''' <summary>
    ''' Example: function DSum, field Qty, source Orders and no criterion give DSum ("[Qty]",
    ''' "[Orders]"), with a space before the parenthesis. With a criterion, a comma and the quoted
    ''' text from CreateKriterium_ are added before the closing parenthesis.
    ''' </summary>
    Public Sub CreateFunction_()
        'Creates the Function as String - ready to be inserted in a module
        Dim tmpFunktion As String = ""
        Dim q As String = Chr(34)
        tmpFunktion = cboDFunction.Text & " (" & q & "[" & cboField.Text & "]" & q & ", "
        tmpFunktion = tmpFunktion & q & "[" & public_ObjektName & "]" & q

        If chkUseKriterium.Checked = True Then tmpFunktion = tmpFunktion & ", " & CreateKriterium_()

        tmpFunktion = tmpFunktion & ")"

        txtAusgabe.Text = tmpFunktion
        strUebergabeString = tmpFunktion

    End Sub
    ''' <summary>
    ''' Opens a static, read-only recordset over the whole source on the current project's
    ''' connection and adds every field name to cboField and the four criterion combos. Clearing the
    ''' combos first stops repeated visits from listing names twice. On failure it shows a message
    ''' and returns False, and the combos may stay partly filled.
    ''' </summary>
    Public Function ColumnsInQuelle() As Boolean
        'Diese Funktion gibt die verfügbaren Spaltennamen der Quelle (Public_strObjektName) aus und trägt sie in 5 Combos ein
        Dim rst As New ADODB.Recordset
        Dim Cmd As New ADODB.Command
        Dim con As New ADODB.Connection
        Dim x As Integer
        Dim fld As ADODB.Field
        Dim tmpWertOK As Boolean = True

        Cursor.Current = Cursors.WaitCursor

        cboField.Items.Clear()
        cboCriteria0.Items.Clear()
        cboCriteria1.Items.Clear()
        cboCriteria2.Items.Clear()
        cboCriteria3.Items.Clear()

        Cmd.CommandText = "SELECT * FROM [" & public_ObjektName & "] "
        Cmd.ActiveConnection = accessApplication.CurrentProject.Connection
        Try
            rst.Open(Cmd, CursorType:=ADODB.CursorTypeEnum.adOpenStatic, LockType:=ADODB.LockTypeEnum.adLockReadOnly)
            For x = 0 To (rst.Fields.Count - 1)
                fld = rst.Fields(x)
                cboField.Items.Add(fld.Name)
                cboCriteria0.Items.Add(fld.Name)
                cboCriteria1.Items.Add(fld.Name)
                cboCriteria2.Items.Add(fld.Name)
                cboCriteria3.Items.Add(fld.Name)
                tmpWertOK = True
            Next
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(GetMessageBoxMessage(My.Resources.Texte.AssiRecordsetDQ), MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, My.Resources.Texte.AssiRecordsetCaption)
            tmpWertOK = False
        End Try
        ' Has its own Try because rst may never have opened when the first block failed.
        Try
            rst.Close()
            rst = Nothing
            Cmd = Nothing
            con = Nothing
            fld = Nothing
        Catch ex As Exception

        End Try
        Cursor.Current = Cursors.Default
        Return tmpWertOK
    End Function
    ''' <summary>
    ''' Lists the database's queries and returns how many were added. "" &amp; turns a missing name
    ''' into an empty string, which isTextOK then skips.
    ''' </summary>
    Public Function fnc_HoleQuerys() As Integer
        'hole alle Abfragen und propagiere sie in der Listbox
        Dim i As Integer = 0
        Dim objQD As Object
        Dim C_MODULE As String = "fnc_HoleQuerys"

        lstTableQuery.Items.Clear()
        public_Objekt = "Q"

        Dim tmpText As String
        For Each objQD In accessApplication.CurrentData.AllQueries
            tmpText = "" & objQD.name
            If isTextOK(tmpText) Then
                lstTableQuery.Items.Add(tmpText)
                i = i + 1
            End If
        Next

        Return i

    End Function
    ''' <summary>
    ''' Like fnc_HoleQuerys, but for tables, and also skips names beginning with "MSys".
    ''' </summary>
    Public Function fnc_HoleTables() As Integer
        Dim i As Integer = 0
        Dim objTD As Object
        Dim C_MODULE As String = "fnc_HoleTables"

        lstTableQuery.Items.Clear()
        public_Objekt = "T"

        Dim tmpNamen As String
        For Each objTD In accessApplication.CurrentData.AllTables
            tmpNamen = "" & objTD.name
            If isTextOK(tmpNamen) Then
                If Strings.Left(objTD.Name, 4) <> "MSys" Then
                    lstTableQuery.Items.Add(tmpNamen)
                    i = i + 1
                End If
            End If
        Next

        Return i
    End Function
    ''' <summary>
    ''' Same filtering as fnc_HoleTables, without the count.
    ''' </summary>
    Private Sub FillTablesSQL()
        lstTableQuery.Items.Clear()
        public_Objekt = "T"

        Dim objTD As Object
        Dim tmpNamen As String

        For Each objTD In accessApplication.CurrentData.AllTables
            tmpNamen = "" & objTD.name
            If isTextOK(tmpNamen) Then
                If Strings.Left(objTD.Name, 4) <> "MSys" Then
                    lstTableQuery.Items.Add(tmpNamen)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Lists views without the "MSys" filter that the table fillers apply.
    ''' </summary>
    Private Sub FillViewsSQL()
        lstTableQuery.Items.Clear()
        public_Objekt = "V"

        Dim objTD As Object
        Dim tmpNamen As String

        For Each objTD In accessApplication.CurrentData.AllViews
            tmpNamen = "" & objTD.name
            If isTextOK(tmpNamen) Then
                lstTableQuery.Items.Add(tmpNamen)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Opens the source a second time on every call, once per criterion row, only to read one
    ''' column's type. Fields(Field_Name) throws if the name is not a column; the recordset is
    ''' closed all the same, and btnNext_Click shows the error.
    ''' </summary>
    Public Function TypeInQuelle_(ByVal Quelle_Name As String, ByVal Field_Name As String) As Integer
        Dim Cmd As ADODB.Command
        Dim fld As ADODB.Field
        Dim rst As New ADODB.Recordset
        Cmd = New ADODB.Command

        Cmd.CommandText = "SELECT * FROM [" & public_ObjektName & "] "
        Cmd.ActiveConnection = accessApplication.CurrentProject.Connection
        rst.Open(Cmd, CursorType:=ADODB.CursorTypeEnum.adOpenStatic, LockType:=ADODB.LockTypeEnum.adLockReadOnly)
        Try
            fld = rst.Fields(Field_Name)
            ' Returns ADO's numeric type code for the field, which CreateAusdruck_ matches against
            ' its lists.
            Return CInt(fld.Type)
        Finally
            rst.Close()
        End Try

    End Function

    ''' <summary>
    ''' Enables criterion rows AbWo to BisWo and the connectors from AbWo+1 to BisWo, so the first
    ''' enabled row has no And/Or. BlendeEin(0, 2) enables rows 0 to 2 and connectors 1 and 2. It
    ''' also enables all four radio buttons and leaves the texts as they are.
    ''' </summary>
    Public Sub BlendeEin(ByVal AbWo As Byte, ByVal BisWo As Byte)
        Dim i As Integer
        For i = AbWo To BisWo
            GroupBox1.Controls("cboCriteria" & i.ToString).Enabled = True
            GroupBox1.Controls("cboOperator" & i.ToString).Enabled = True
            GroupBox1.Controls("txtAusdruck" & i.ToString).Enabled = True

        Next
        AbWo = AbWo + 1
        For i = AbWo To BisWo
            GroupBox1.Controls("cboOrAnd" & i.ToString).Enabled = True
        Next

        For i = 0 To 3
            GroupBox1.Controls("op" & i.ToString).Enabled = True
        Next

    End Sub
    ''' <summary>
    ''' Empties and disables every criterion row, connector and radio button, the state shown while
    ''' no criterion is used.
    ''' </summary>
    Public Sub BlendeAus()
        Dim i As Integer
        For i = 0 To 3
            GroupBox1.Controls("cboCriteria" & i.ToString).Text = ""
            GroupBox1.Controls("cboCriteria" & i.ToString).Enabled = False
            GroupBox1.Controls("cboOperator" & i.ToString).Text = ""
            GroupBox1.Controls("cboOperator" & i.ToString).Enabled = False
            GroupBox1.Controls("txtAusdruck" & i.ToString).Text = ""
            GroupBox1.Controls("txtAusdruck" & i.ToString).Enabled = False
            GroupBox1.Controls("op" & i.ToString).Enabled = False
        Next

        For i = 1 To 3
            GroupBox1.Controls("cboOrAnd" & i.ToString).Text = ""
            GroupBox1.Controls("cboOrAnd" & i.ToString).Enabled = False
        Next

    End Sub

    ''' <summary>
    ''' MakroText runs HoleOptionsValues, so the options tested below are already freshly read and
    ''' normalised by the time they are checked.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Call InsertLine(MakroText())

        ' 4) Bibliotheken einfügen:
        If strOLD_UseReplacement = "0" Then ' Nothing should be done
        Else
            If strOLD_UseJP = "1" Then insertReplacementModule(ReplacementArt.JP)
            If strOLD_UseTB = "1" Then insertReplacementModule(ReplacementArt.TB)
        End If

    End Sub

    ''' <summary>
    ''' The code that Insert puts into the module and Copy onto the clipboard: the expression, with
    ''' the replacement function's name when the options ask for one.
    ''' </summary>
    Private Function MakroText() As String
        ' 1) Get Options
        Call HoleOptionsValues()

        Dim strCodewortFertig As String = ""

        ' 2) Ersetze
        If strOLD_UseReplacement = "0" Then 'Nichts verwenden = Default
            strCodewortFertig = txtAusgabe.Text
        Else
            If strOLD_UseJP = "1" Then 'JP verwenden
                strCodewortFertig = txtAusgabe.Text

                ' JP replacement drops the leading "D" and prefixes "rst". DSum ("[Qty]", …
                ' becomes rstSum ("[Qty]", …, and DVarP becomes rstVarP. A name matching none of
                ' the cases keeps strCodewortFertig as copied above.
                If Strings.Left(strCodewortFertig, 5) = "DVarP" Then
                    strCodewortFertig = "rstVarP" & Mid(txtAusgabe.Text, 6)

                Else
                    Select Case Strings.Left(strCodewortFertig, 4)
                        Case "DAvg", "DMax", "DMin", "DSum", "DVar"
                            strCodewortFertig = "rst" & Mid(txtAusgabe.Text, 2)

                        Case "DLas"
                            strCodewortFertig = "rst" & Mid(txtAusgabe.Text, 2)

                        Case "DCou", "DFir"
                            strCodewortFertig = "rst" & Mid(txtAusgabe.Text, 2)

                        Case "DStD"
                            strCodewortFertig = "rst" & Mid(txtAusgabe.Text, 2)

                        Case "DLoo"
                            strCodewortFertig = "rst" & Mid(txtAusgabe.Text, 2)
                    End Select
                End If

            End If

            ' The TB mapping starts again from txtAusgabe and maps by full name: DCount becomes
            ' tCount, DLookup becomes tLookup, DMax becomes tMax. Other functions stay unchanged.
            If strOLD_UseTB = "1" Then 'TB verwenden
                strCodewortFertig = txtAusgabe.Text
                Select Case Strings.Left(strCodewortFertig, 4)
                    Case "DCou"
                        strCodewortFertig = "tCount" & Mid(txtAusgabe.Text, 7)
                    Case "DMax"
                        strCodewortFertig = "tMax" & Mid(txtAusgabe.Text, 5)
                    Case "DMin"
                        strCodewortFertig = "tMin" & Mid(txtAusgabe.Text, 5)
                    Case "DSum"
                        strCodewortFertig = "tSum" & Mid(txtAusgabe.Text, 5)
                    Case "DLoo"
                        strCodewortFertig = "tLookup" & Mid(txtAusgabe.Text, 8)
                    Case Else
                        strCodewortFertig = txtAusgabe.Text
                End Select
            End If

        End If

        ' 3) Write the text string "strCodewortFertig" to the code window
        Return "' Created by DORVAFEN Tools 2010" & vbCrLf _
               & "var = " & strCodewortFertig
    End Function

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        'About-Box anzeigen:
        Using f As New frmAbout
            f.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' iSelOption holds OptionDomaene only while the dialog is open. Any options changed there take
    ''' effect at the next Insert or Copy, because MakroText re-reads them.
    ''' </summary>
    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        iSelOption = OptionsAuswahl.OptionDomaene
        Using f As New frmOptions
            f.ShowDialog()
        End Using
        iSelOption = OptionsAuswahl.OptionNone
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        CopyCodeToClipBoard(MakroText())
    End Sub

    ''' <summary>
    ''' Checking the box enables only row 0 and selects op0. Unchecking it clears every row and all
    ''' four radio buttons.
    ''' </summary>
    Private Sub chkUseKriterium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseKriterium.Click
        If chkUseKriterium.Checked = True Then
            BlendeEin(0, 0)
            op0.Checked = True
            cboCriteria0.Focus()
        Else
            BlendeAus()
            op0.Checked = False
            op1.Checked = False
            op2.Checked = False
            op3.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Each op handler first disables every row and connector, then enables rows 0 to N for opN.
    ''' Texts in rows that become disabled are kept.
    ''' </summary>
    Private Sub op0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op0.Click
        Dim i As Integer
        If op0.Checked = True Then
            For i = 0 To 3
                GroupBox1.Controls("cboCriteria" & i.ToString).Enabled = False
                GroupBox1.Controls("cboOperator" & i.ToString).Enabled = False
                GroupBox1.Controls("txtAusdruck" & i.ToString).Enabled = False
            Next
            For i = 1 To 3
                GroupBox1.Controls("cboOrAnd" & i.ToString).Enabled = False
            Next
            BlendeEin(0, 0)
        End If
    End Sub

    Private Sub op1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op1.Click
        Dim i As Integer
        If op1.Checked = True Then
            For i = 0 To 3
                GroupBox1.Controls("cboCriteria" & i.ToString).Enabled = False
                GroupBox1.Controls("cboOperator" & i.ToString).Enabled = False
                GroupBox1.Controls("txtAusdruck" & i.ToString).Enabled = False
            Next
            For i = 1 To 3
                GroupBox1.Controls("cboOrAnd" & i.ToString).Enabled = False
            Next
            BlendeEin(0, 1)
        End If
    End Sub

    Private Sub op2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op2.Click
        Dim i As Integer
        If op2.Checked = True Then
            For i = 0 To 3
                GroupBox1.Controls("cboCriteria" & i.ToString).Enabled = False
                GroupBox1.Controls("cboOperator" & i.ToString).Enabled = False
                GroupBox1.Controls("txtAusdruck" & i.ToString).Enabled = False
            Next
            For i = 1 To 3
                GroupBox1.Controls("cboOrAnd" & i.ToString).Enabled = False
            Next
            BlendeEin(0, 2)
        End If
    End Sub

    Private Sub op3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op3.Click
        Dim i As Integer
        If op3.Checked = True Then
            For i = 0 To 3
                GroupBox1.Controls("cboCriteria" & i.ToString).Enabled = False
                GroupBox1.Controls("cboOperator" & i.ToString).Enabled = False
                GroupBox1.Controls("txtAusdruck" & i.ToString).Enabled = False
            Next
            For i = 1 To 3
                GroupBox1.Controls("cboOrAnd" & i.ToString).Enabled = False
            Next
            BlendeEin(0, 3)
        End If
    End Sub

    ''' <summary>
    ''' Clears function and field, refills the list for the current branch and disables Next until a
    ''' new source is chosen. The name is cleared even when the click leaves the button unchecked.
    ''' </summary>
    Private Sub opTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTable.Click
        If opTable.Checked Then
            cboField.Text = ""
            cboDFunction.Text = ""
            If public_SQLServer = False Then
                fnc_HoleTables()
            Else
                FillTablesSQL()
            End If
            public_Objekt = "T"
        End If
        public_ObjektName = ""
        btnNext.Enabled = False

    End Sub

    ''' <summary>
    ''' The Access branch lists queries ("Q"). The other branch lists views ("V") in the same list.
    ''' </summary>
    Private Sub opQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opQuery.Click
        If opQuery.Checked Then
            cboField.Text = ""
            cboDFunction.Text = ""
            If public_SQLServer = False Then
                fnc_HoleQuerys()
                public_Objekt = "Q"
            Else
                FillViewsSQL()
                public_Objekt = "V"
            End If

        End If
        public_ObjektName = ""
        btnNext.Enabled = False
    End Sub

    Private Sub lstTableQuery_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTableQuery.SelectedIndexChanged
        ' Only a non-empty selection is accepted. Losing the selection keeps the previous name and
        ' leaves Next enabled.
        If isTextOK(CStr(lstTableQuery.SelectedItem)) Then
            public_ObjektName = CStr(lstTableQuery.SelectedItem)
            btnNext.Enabled = True
        End If
    End Sub


    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Dim tmpErgebnis As String = ""
        ' Evaluates the expression only when it begins with "d" or "D", i.e. an unrenamed domain
        ' function. A Null result becomes "" through the concatenation and is shown as NULL.
        If LCase(Strings.Left(txtAusgabe.Text, 1)) = "d" Then tmpErgebnis = "" & accessApplication.Eval(txtAusgabe.Text)
        If isTextOK(tmpErgebnis) Then
            MsgBox(My.Resources.Texte.strResult & " " & tmpErgebnis, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, My.Resources.Texte.AssiDomaenenEditorCaption)
        Else
            MsgBox(My.Resources.Texte.strResult & " NULL", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, My.Resources.Texte.AssiDomaenenEditorCaption)
        End If

    End Sub


End Class
