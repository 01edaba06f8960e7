' Stand-in for the VBA editor's window: a menu and tool bars built from the command bars
' (clicking a button executes it, which raises an add-in button's Click), the active project's
' components, and the active code pane's text, editable, whose caret and selection the code
' pane reports.
Imports Microsoft.Office.Core

Namespace Microsoft.Vbe.Interop
    Public Class EditorWindow
        Inherits Form

        Private ReadOnly mVBE As VBE
        Private ReadOnly mMenu As New MenuStrip
        Private ReadOnly mComponents As New ListBox With {.Dock = DockStyle.Left, .Width = 160, .IntegralHeight = False}
        Private ReadOnly mCode As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Both, .WordWrap = False,
                                                     .AcceptsTab = True, .HideSelection = False, .Font = New Font(FontFamily.GenericMonospace, 10)}
        Private mModule As CodeModule
        Private mLoading As Boolean

        Public Sub New(ByVal vbe As VBE)
            mVBE = vbe
            Text = "Microsoft Visual Basic for Applications - " & If(vbe.ActiveVBProject Is Nothing, "", vbe.ActiveVBProject.Name)
            ClientSize = New Size(900, 600)
            Controls.Add(mCode)
            Controls.Add(mComponents)
            MainMenuStrip = mMenu
            AddHandler mComponents.SelectedIndexChanged, AddressOf ComponentChosen
            AddHandler mCode.TextChanged, AddressOf CodeEdited
            AddHandler mCode.KeyUp, AddressOf CaretMoved
            AddHandler mCode.MouseUp, AddressOf CaretMoved
            If vbe.ActiveVBProject IsNot Nothing Then AddHandler vbe.ActiveVBProject.VBComponents.Changed, AddressOf ComponentsChanged
            BuildBars()
            ShowComponents()
        End Sub

        ''' <summary>The menu bar's menus and the "Code Window" bar's items become menus; other visible
        ''' bars become tool bars; the "Code Window" bar is also the code's context menu.</summary>
        Private Sub BuildBars()
            For Each bar As CommandBar In mVBE.CommandBars
                ' Items of the "Code Window" bar also become top-level menus here, while in the
                ' editor that bar is only the code window's context menu.
                If bar.Type = MsoBarType.msoBarTypeMenuBar OrElse bar.Name = "Code Window" Then
                    For Each c As CommandBarControl In bar.Controls
                        mMenu.Items.Add(MenuItem(c))
                    Next
                    If bar.Name = "Code Window" Then
                        Dim context As New ContextMenuStrip
                        For Each c As CommandBarControl In bar.Controls
                            context.Items.Add(MenuItem(c))
                        Next
                        mCode.ContextMenuStrip = context
                        mCode.ContextMenu = Nothing
                    End If
                ElseIf bar.Visible AndAlso bar.Type = MsoBarType.msoBarTypeNormal Then
                    Dim strip As New ToolStrip
                    For Each c As CommandBarControl In bar.Controls
                        If c.BeginGroup Then strip.Items.Add(New ToolStripSeparator)
                        ' A popup on a tool bar becomes a plain button whose Execute does nothing,
                        ' where the editor would open its menu.
                        strip.Items.Add(New ToolStripButton(c.Caption, Nothing, Sub() Run(c)) With {.ToolTipText = c.DescriptionText, .Tag = c.Tag})
                    Next
                    Controls.Add(strip)
                End If
            Next
            Controls.Add(mMenu)
        End Sub

        Private Function MenuItem(ByVal c As CommandBarControl) As ToolStripMenuItem
            ' Caption, Enabled and Tag are read once, when the bars are built, so later changes to
            ' the control do not show, unlike the editor.
            Dim item As New ToolStripMenuItem(c.Caption) With {.ToolTipText = c.DescriptionText, .Enabled = c.Enabled, .Tag = c.Tag}
            If c.Controls IsNot Nothing Then
                For Each child As CommandBarControl In c.Controls
                    If child.BeginGroup AndAlso item.DropDownItems.Count > 0 Then item.DropDownItems.Add(New ToolStripSeparator)
                    item.DropDownItems.Add(MenuItem(child))
                Next
            Else
                AddHandler item.Click, Sub() Run(c)
            End If
            Return item
        End Function

        ''' <summary>Executes a control; an error in an add-in is shown, as the editor does.</summary>
        Private Sub Run(ByVal c As CommandBarControl)
            Try
                c.Execute()
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, c.Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ShowCode()
        End Sub

        Private Sub ShowComponents()
            mComponents.Items.Clear()
            If mVBE.ActiveVBProject Is Nothing Then Return
            ' Components of the active project only, as a flat list of names; the editor's project
            ' window shows a tree of all projects.
            For Each component As VBComponent In mVBE.ActiveVBProject.VBComponents
                mComponents.Items.Add(component.Name)
            Next
            Dim active As CodePane = mVBE.ActiveCodePane
            If active IsNot Nothing Then mComponents.SelectedItem = active.CodeModule.Parent.Name
            ShowCode()
        End Sub

        Private Sub ComponentsChanged(ByVal sender As Object, ByVal e As EventArgs)
            ShowComponents()
        End Sub

        Private Sub ComponentChosen(ByVal sender As Object, ByVal e As EventArgs)
            If mLoading OrElse mComponents.SelectedItem Is Nothing Then Return
            mVBE.ShowCodePane(mVBE.ActiveVBProject.VBComponents.Item(CStr(mComponents.SelectedItem)))
            ShowCode()
        End Sub

        ''' <summary>Shows the active code pane's text and puts the caret at its selection.</summary>
        Private Sub ShowCode()
            Dim pane As CodePane = mVBE.ActiveCodePane
            If pane Is Nothing Then Return
            If mModule IsNot pane.CodeModule Then
                If mModule IsNot Nothing Then RemoveHandler mModule.Changed, AddressOf ModuleChanged
                mModule = pane.CodeModule
                AddHandler mModule.Changed, AddressOf ModuleChanged
            End If
            mLoading = True
            mCode.Text = mModule.Text
            Dim line As Integer, col As Integer, endLine As Integer, endCol As Integer
            pane.GetSelection(line, col, endLine, endCol)
            If line >= 1 AndAlso line <= Math.Max(1, mCode.Lines.Length) Then
                Dim start As Integer = Math.Max(0, mCode.GetFirstCharIndexFromLine(line - 1)) + col - 1
                ' Only the caret is placed at the selection's start and its end is ignored, while
                ' the editor highlights the whole selected range.
                mCode.Select(Math.Min(start, mCode.TextLength), 0)
            End If
            mLoading = False
        End Sub

        Private Sub ModuleChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not mLoading Then ShowCode()
        End Sub

        Private Sub CodeEdited(ByVal sender As Object, ByVal e As EventArgs)
            If mLoading OrElse mModule Is Nothing Then Return
            mLoading = True
            mModule.Text = mCode.Text
            mLoading = False
            CaretMoved(sender, e)
        End Sub

        ''' <summary>Hands the caret and selection to the active code pane (1-based lines and columns).</summary>
        Private Sub CaretMoved(ByVal sender As Object, ByVal e As EventArgs)
            If mLoading OrElse mVBE.ActiveCodePane Is Nothing Then Return
            Dim startLine As Integer = mCode.GetLineFromCharIndex(mCode.SelectionStart)
            Dim endIndex As Integer = mCode.SelectionStart + mCode.SelectionLength
            Dim endLine As Integer = mCode.GetLineFromCharIndex(endIndex)
            mVBE.ActiveCodePane.SetSelection(startLine + 1, mCode.SelectionStart - mCode.GetFirstCharIndexFromLine(startLine) + 1,
                                             endLine + 1, endIndex - mCode.GetFirstCharIndexFromLine(endLine) + 1)
        End Sub
    End Class
End Namespace
