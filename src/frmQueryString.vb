''' <summary>
''' Lists the queries of the open Access database and turns the selected query's SQL into VBA code
''' that builds the same text in a string variable, shown in SyntaxEdit1 for insertion or copying.
''' Load fills the list through fnc_HoleQuerys; selecting a query, editing the variable name or
''' clicking the Dim checkbox each call CreateAusgabe, which passes the selection to
''' fnc_HoleSQLText. Every handler that calls CreateAusgabe discards any exception it raises. Insert
''' and Copy regenerate the text first and then pass the editor contents to basVBE.
''' </summary>
Public Class frmQueryString

    Private tp As New ToolTip()
    ''' <summary>
    ''' Index of the list item whose text the tooltip currently shows; -1 before any item has been
    ''' hovered.
    ''' </summary>
    Private LastIndex As Integer = -1
    ''' <summary>
    ''' Set after the first LostFocus of txtDummy so that its extra paint runs only once.
    ''' </summary>
    Public bolLost As Boolean = False

    Private Sub lstQueries_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstQueries.MouseMove
        Dim p As New Point(e.X, e.Y)
        Dim i As Integer = lstQueries.IndexFromPoint(p)
        With tp
            .InitialDelay = 500
            .ReshowDelay = 500
            .AutoPopDelay = 5000
            .Active = True
        End With
        If i = ListBox.NoMatches Then
            Exit Sub
        End If
        ' The tooltip is set again only when the pointer reaches a different item, not on every
        ' mouse move over the same one.
        If LastIndex = i Then
        Else
            tp.SetToolTip(lstQueries, lstQueries.Items(i).ToString)
            LastIndex = i
        End If
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Using myForm As New frmAbout
            myForm.ShowDialog()
        End Using
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Try
            CreateAusgabe()
        Catch err As Exception

        End Try
        ' Blank or whitespace-only output, such as after a failed read, is not inserted.
        If Len(Trim(Me.SyntaxEdit1.Text)) > 0 Then
            basVBE.InsertLine(Me.SyntaxEdit1.Text)
        End If
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Try
            CreateAusgabe()
        Catch err As Exception

        End Try
        basVBE.CopyCodeToClipBoard(Me.SyntaxEdit1.Text)
    End Sub

    Private Sub txtDim_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDim.TextChanged
        Try
            CreateAusgabe()
        Catch err As Exception

        End Try
    End Sub

    Private Sub chkWithDim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWithDim.Click
        Try
            CreateAusgabe()
        Catch err As Exception

        End Try
    End Sub

    Private Sub lstQueries_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstQueries.SelectedIndexChanged
        Try
            CreateAusgabe()
        Catch err As Exception

        End Try
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics
        Dim p As Pen = New Pen(Drawing.Color.DarkGray)
        Dim pS As Point = New Point(0, 0)
        Dim pE As Point = New Point(Me.Width, 0)

        ' The line is drawn with Panel1's graphics, so it runs along the top edge of that panel
        ' rather than the form.
        g = Me.Panel1.CreateGraphics
        g.DrawLine(p, pS, pE)
        p.Dispose()
        g.Dispose()
    End Sub

    Private Sub frmQueryString_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim result As Integer

        result = fnc_HoleQuerys()
        ' A count of zero means no query name passed isTextOK, so the form reports this and
        ' closes.
        If result > 0 Then
            txtDim.Text = "strSQL"
            chkWithDim.Checked = True
        ElseIf result = 0 Then
            MsgBox(GetMessageBoxMessage(My.Resources.Texte.AssiQueryStringBuilderKeineAbfragen), MsgBoxStyle.Critical, My.Resources.Texte.AssiQueryStringBuilderCaption)
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    Public Function fnc_HoleSQLText(ByVal strAbfrage As String, ByVal bolDim As Boolean, Optional ByVal strDeklaration As String = "strSQL") As Boolean
        Dim strAllText As String = ""
        ' The SQL is looked up first as an ADOX view and, if that throws, as a DAO QueryDef of the
        ' same name.
        Dim cat As ADOX.Catalog = New ADOX.CatalogClass()
        Const C_SRC As String = "fnc_HoleSQLText"

        Me.Cursor = Cursors.WaitCursor
        ' When AllViews returns True, no lookup is made: the editor is cleared, a message is shown
        ' and the result is False.
        If Not AllViews() Then
            cat.ActiveConnection = accessApplication.CurrentProject.Connection
            Try

                strAllText = cat.Views(strAbfrage).Command.CommandText
            Catch exc As Exception
                Try
                    strAllText = accessApplication.CurrentDb.QueryDefs(strAbfrage).SQL
                Catch err As Exception
                End Try
            End Try
        Else
            Me.SyntaxEdit1.Text = ""
            Me.Cursor = Cursors.Default
            MsgBox(My.Resources.Texte.AssiQueryStringBuilderNoViews, MsgBoxStyle.Critical, My.Resources.Texte.AssiQueryStringBuilderCaption)
            fnc_HoleSQLText = False
            Exit Function
        End If
        ' Both lookups failing leaves the text empty, which is reported as unreadable SQL.
        If strAllText = "" Then
            Me.SyntaxEdit1.Text = ""
            Me.Cursor = Cursors.Default
            MsgBox(My.Resources.Texte.AssiQueryStringBuilderCannotReadSQL, MsgBoxStyle.Critical, My.Resources.Texte.AssiQueryStringBuilderCaption)
            fnc_HoleSQLText = False
        Else
            ' Double quotes are doubled so they cannot end the generated string literal. For
            ' example, WHERE x="a" becomes WHERE x=""a"", which VBA reads back as WHERE x="a".
            strAllText = Replace(strAllText, Chr(34), Chr(34) & Chr(34))
            ' Text without a closing line break gets one, so its last line is kept below.
            If Strings.Right(strAllText, 2) <> vbCrLf Then strAllText = strAllText & vbCrLf
            ' Worked example: "SELECT a" CRLF "FROM t;" CRLF becomes strSQL = "SELECT a" CR " FROM
            ' t;" CR " once LF is turned into a quote.
            strAllText = strDeklaration & " = " & Chr(34) & strAllText
            strAllText = Replace(strAllText, vbLf, Chr(34))

            ' Each CR then closes the line with a space and a quote and starts the next
            ' concatenation, giving strSQL = "SELECT a " / strSQL = strSQL & "FROM t; " plus a
            ' dangling strSQL = strSQL & ". The trailing space keeps words apart once the lines
            ' are joined.
            strAllText = Replace(strAllText, vbCr, " " & Chr(34) & vbCrLf & strDeklaration & " = " & strDeklaration & " & ")
            ' InStrRev finds the CR of the last CRLF, so cutting there drops the dangling
            ' assignment and keeps only that CR.
            strAllText = Mid(strAllText, 1, InStrRev(strAllText, vbCr & vbLf))    ' das ist es: erst nach dem letzen crLf abstummeln!

            If bolDim = True Then
                strAllText = "Dim " & strDeklaration & " As String" & vbCrLf & vbCrLf & strAllText
            End If

            Dim strHead As String = ""

            strHead = "' Created by DORVAFEN Tools 2010" & vbCrLf
            strHead = strHead & "' SQL Text from Query: """ & strAbfrage & """" & vbCrLf & vbCrLf

            ' Dann eine Zeile für die Ausgabe schreiben

            Me.SyntaxEdit1.Text = strHead & Mid(strAllText, 1, Len(strAllText) - 1)
            fnc_HoleSQLText = True
            Me.Cursor = Cursors.Default
        End If
    End Function

    Public Function fnc_HoleQuerys() As Integer
        Dim aQuery As Object
        Dim strName As String
        Dim intNumValidQueries As Integer = 0

        Const C_SRC As String = "fnc_HoleQuerys"

        lstQueries.Items.Clear()
        For Each aQuery In accessApplication.CurrentData.AllQueries
            ' Concatenating with "" turns a missing name into an empty string before validation.
            strName = "" & aQuery.name

            If isTextOK(strName) Then
                Me.lstQueries.Items.Add(strName)
                intNumValidQueries += 1
            End If
        Next
        ' The result counts only the names that were added, so it is zero or more.
        fnc_HoleQuerys = intNumValidQueries
    End Function

    Public Sub CreateAusgabe()
        Me.SyntaxEdit1.Text = ""
        ' With no selection, SelectedItem is Nothing and this line throws; the callers catch and
        ' ignore that.
        Dim strQuery As String = Me.lstQueries.SelectedItem.ToString
        If strQuery = "" Then
            Exit Sub
        End If

        Dim strDim As String = Me.txtDim.Text
        ' A variable name rejected by isTextOK is replaced with strSQL.
        If Not isTextOK(strDim) Then
            strDim = "strSQL"
        End If

        fnc_HoleSQLText(strQuery, Me.chkWithDim.Checked, strDim)
    End Sub

    ''' <summary>
    ''' Reads code snippets from a Jet database in the application folder; strGroup is ByRef and
    ''' receives the group of the matching row.
    ''' </summary>
    Public Function fnc_Dlookup(ByVal strSuche As String, ByRef strGroup As String) As String
        Dim strText As String = ""
        Const C_SRC As String = "fnc_Dlookup"

        Dim strPath As String = sAppPath & "AssiData2010.mdb"

        Dim strSQLStart As String = "SELECT * "
        strSQLStart = strSQLStart & "FROM tbl_UserCode "
        ' Apostrophes in the search text are doubled so they stay inside the literal.
        strSQLStart = strSQLStart & "WHERE strDescription = ('" & Replace(strSuche, "'", "''") & "') "

        Dim conDB As New ADODB.Connection
        Dim rstDB As New ADODB.Recordset
        Dim strFeld As String = ""
        Dim strGroupLokal As String = ""

        conDB.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strPath)
        rstDB.Open(strSQLStart, conDB, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockPessimistic)

        ' When several rows match, the last row with valid memCode wins. strGroup changes only if
        ' that row's group is valid, otherwise the caller's value stays. No match returns an empty
        ' string.
        Do While rstDB.EOF = False
            strFeld = "" & rstDB.Fields.Item("memCode").Value
            If isTextOK(strFeld) Then
                strGroupLokal = "" & rstDB.Fields.Item("strGroup").Value
                If isTextOK(strGroupLokal) Then
                    strGroup = rstDB.Fields.Item("strGroup").Value
                End If
                strText = rstDB.Fields.Item("memCode").Value
            End If
            rstDB.MoveNext()
        Loop
        rstDB.Close()
        conDB.Close()

        fnc_Dlookup = strText
    End Function

    Private Sub txtDummy_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDummy.LostFocus
        If bolLost = True Then
            Exit Sub
        End If

        ' OnPaint ignores its argument, so Nothing is passed just to redraw the panel line.
        OnPaint(Nothing)
        bolLost = True
    End Sub
End Class
