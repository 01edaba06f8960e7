' Stand-in for the VBA editor's object model (Microsoft.Vbe.Interop): projects, components, code
' modules that keep their lines, code panes with a selection, the editor's windows and command
' bars. EditorWindow is the editor's window: its menus, the project's components and the
' active code pane's text.
Imports System.Text.RegularExpressions
Imports Microsoft.Office.Core

Namespace Microsoft.Vbe.Interop
    Public Enum vbext_ComponentType
        vbext_ct_StdModule = 1
        vbext_ct_ClassModule = 2
        vbext_ct_MSForm = 3
        vbext_ct_Document = 100
    End Enum

    Public Enum vbext_ProcKind
        vbext_pk_Proc = 0
        vbext_pk_Let = 1
        vbext_pk_Set = 2
        vbext_pk_Get = 3
    End Enum

    Public Enum vbext_WindowType
        vbext_wt_CodeWindow = 0
        vbext_wt_Immediate = 5
        vbext_wt_ProjectWindow = 6
    End Enum

    Public Class VBE
        Public ReadOnly Property CommandBars As New CommandBars
        Public ReadOnly Property VBProjects As New VBProjects(Me)
        Public ReadOnly Property CodePanes As New StandInItems(Of CodePane)(1, Nothing)
        Public ReadOnly Property Windows As New StandInItems(Of Window)(1, Function(w) w.Caption)
        Public Property ActiveVBProject As VBProject
        Public Property ActiveCodePane As CodePane

        ''' <summary>An editor inside the host program named hostName, e.g. "Microsoft Access".</summary>
        Public Sub New(ByVal hostName As String)
            ' Only a menu bar with a File popup and a Code Window popup bar are created, and only
            ' the Immediate window is listed, whereas the real editor has many more command bars
            ' and windows.
            Dim menuBar As CommandBar = CommandBars.Add("Menu Bar", MsoBarPosition.msoBarTop, True)
            menuBar.Visible = True
            Dim file As CommandBarControl = menuBar.Controls.Add(MsoControlType.msoControlPopup)
            file.Caption = "&File"
            file.CommandBar.Name = "File"
            file.Controls.Add(MsoControlType.msoControlButton, 752).Caption = "&Close and Return to " & hostName
            CommandBars.Add("Code Window", MsoBarPosition.msoBarPopup)
            Windows.List.Add(New Window With {.Caption = "Immediate", .Type = vbext_WindowType.vbext_wt_Immediate})
        End Sub

        ''' <summary>Opens the code pane of a component and makes it the active one.</summary>
        Public Function ShowCodePane(ByVal component As VBComponent) As CodePane
            ' The real VBE object has no such method; there a pane is shown through
            ' CodeModule.CodePane.Show. Here one pane is made for each code module and reused on
            ' later calls.
            Dim pane As CodePane = CodePanes.Cast(Of CodePane)().FirstOrDefault(Function(p) p.CodeModule Is component.CodeModule)
            If pane Is Nothing Then
                pane = New CodePane(component.CodeModule)
                CodePanes.List.Add(pane)
            End If
            ActiveCodePane = pane
            Return pane
        End Function
    End Class

    Public Class VBProjects
        Inherits StandInItems(Of VBProject)

        Private ReadOnly mVBE As VBE

        Friend Sub New(ByVal vbe As VBE)
            MyBase.New(1, Function(p) p.Name)
            mVBE = vbe
        End Sub

        ''' <summary>Adds the project of a file that the host opened.</summary>
        Public Function Add(ByVal name As String, ByVal fileName As String) As VBProject
            Dim project As New VBProject(mVBE, name, fileName)
            List.Add(project)
            If mVBE.ActiveVBProject Is Nothing Then mVBE.ActiveVBProject = project
            Return project
        End Function
    End Class

    Public Class VBProject
        Public Property Name As String
        Public ReadOnly Property FileName As String
        Public ReadOnly Property VBE As VBE
        Public ReadOnly Property VBComponents As VBComponents
        Public ReadOnly Property References As New References

        Friend Sub New(ByVal vbe As VBE, ByVal name As String, ByVal fileName As String)
            Me.VBE = vbe
            Me.Name = name
            Me.FileName = fileName
            VBComponents = New VBComponents(vbe)
        End Sub
    End Class

    Public Class VBComponents
        Inherits StandInItems(Of VBComponent)

        Public ReadOnly Property VBE As VBE

        ''' <summary>Raised when a component is added or removed.</summary>
        Public Event Changed As EventHandler

        Friend Sub New(ByVal vbe As VBE)
            MyBase.New(1, Function(c) c.Name)
            Me.VBE = vbe
        End Sub

        Public Function Add(ByVal ComponentType As vbext_ComponentType) As VBComponent
            ' Every type except a class module gets the Module prefix here, so a form is named
            ' Module1, not UserForm1 as in VBA.
            Dim prefix As String = If(ComponentType = vbext_ComponentType.vbext_ct_ClassModule, "Class", "Module")
            Dim n As Integer = 1
            While List.Any(Function(c) c.Name = prefix & n)
                n += 1
            End While
            Dim component As New VBComponent(Me, prefix & n, ComponentType)
            List.Add(component)
            RaiseEvent Changed(Me, EventArgs.Empty)
            Return component
        End Function

        Public Sub Remove(ByVal VBComponent As VBComponent)
            List.Remove(VBComponent)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnRenamed()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class VBComponent
        Private mName As String
        Private ReadOnly mCollection As VBComponents

        Public ReadOnly Property Type As vbext_ComponentType
        Public ReadOnly Property CodeModule As CodeModule

        Friend Sub New(ByVal collection As VBComponents, ByVal name As String, ByVal type As vbext_ComponentType)
            mCollection = collection
            mName = name
            Me.Type = type
            CodeModule = New CodeModule(Me)
        End Sub

        Public Property Name As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                ' The new name is taken as given, without VBA's check for a duplicate or invalid
                ' name, which raises an error there.
                mName = value
                mCollection.OnRenamed()
            End Set
        End Property
    End Class

    ''' <summary>The code of a component, kept as lines (1-based as in VBA).</summary>
    Public Class CodeModule
        Private ReadOnly mLines As New List(Of String)
        Private Shared ReadOnly ProcHeader As New Regex("^\s*(?:(?:Public|Private|Friend)\s+)?(?:Static\s+)?(Sub|Function|Property\s+(Get|Let|Set))\s+(\w+)", RegexOptions.IgnoreCase)
        Private Shared ReadOnly ProcEnd As New Regex("^\s*End\s+(Sub|Function|Property)\b", RegexOptions.IgnoreCase)

        Public ReadOnly Property Parent As VBComponent

        ''' <summary>Raised when the lines change.</summary>
        Public Event Changed As EventHandler

        Friend Sub New(ByVal parent As VBComponent)
            Me.Parent = parent
        End Sub

        Public ReadOnly Property CountOfLines As Integer
            Get
                Return mLines.Count
            End Get
        End Property

        Public ReadOnly Property Lines(ByVal StartLine As Integer, ByVal Count As Integer) As String
            Get
                Return String.Join(vbCrLf, mLines.Skip(StartLine - 1).Take(Count))
            End Get
        End Property

        ''' <summary>Inserts the code before line Line; past the end it is appended.</summary>
        Public Sub InsertLines(ByVal Line As Integer, ByVal [String] As String)
            Dim index As Integer = Math.Max(0, Math.Min(Line - 1, mLines.Count))
            mLines.InsertRange(index, SplitLines([String]))
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub AddFromFile(ByVal FileName As String)
            InsertLines(mLines.Count + 1, IO.File.ReadAllText(FileName))
        End Sub

        ''' <summary>The whole code, as the editor window shows it.</summary>
        Public Property Text As String
            Get
                ' The real CodeModule has no Text property or Changed event; there the whole code
                ' is read with Lines(1, CountOfLines).
                Return String.Join(vbCrLf, mLines)
            End Get
            Set(ByVal value As String)
                mLines.Clear()
                If value <> "" Then mLines.AddRange(SplitLines(value))
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Private Shared Function SplitLines(ByVal code As String) As String()
            Return code.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10))
        End Function

        Private Function FirstHeader() As Integer
            For i As Integer = 0 To mLines.Count - 1
                If ProcHeader.IsMatch(mLines(i)) Then Return i
            Next
            Return mLines.Count
        End Function

        Private Shared Function IsCodeLine(ByVal line As String) As Boolean
            Dim t As String = line.Trim()
            Return t <> "" AndAlso Not t.StartsWith("'") AndAlso Not t.StartsWith("Rem ", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Lines up to the last declaration before the first procedure.</summary>
        Public ReadOnly Property CountOfDeclarationLines As Integer
            Get
                Dim last As Integer = 0
                For i As Integer = 0 To FirstHeader() - 1
                    If IsCodeLine(mLines(i)) Then last = i + 1
                Next
                Return last
            End Get
        End Property

        ''' <summary>Each procedure as (name, kind, first line, last line); a procedure's lines start
        ''' after the previous one's End line, and the last one runs to the module's end.</summary>
        Private Function Procedures() As List(Of Tuple(Of String, vbext_ProcKind, Integer, Integer))
            Dim result As New List(Of Tuple(Of String, vbext_ProcKind, Integer, Integer))
            Dim start As Integer = CountOfDeclarationLines + 1
            Dim name As String = Nothing
            Dim kind As vbext_ProcKind
            For i As Integer = start To mLines.Count
                Dim m As Match = ProcHeader.Match(mLines(i - 1))
                If name Is Nothing AndAlso m.Success Then
                    name = m.Groups(3).Value
                    Select Case m.Groups(2).Value.ToLowerInvariant()
                        Case "get" : kind = vbext_ProcKind.vbext_pk_Get
                        Case "let" : kind = vbext_ProcKind.vbext_pk_Let
                        Case "set" : kind = vbext_ProcKind.vbext_pk_Set
                        Case Else : kind = vbext_ProcKind.vbext_pk_Proc
                    End Select
                ElseIf name IsNot Nothing AndAlso ProcEnd.IsMatch(mLines(i - 1)) Then
                    result.Add(Tuple.Create(name, kind, start, i))
                    name = Nothing
                    start = i + 1
                End If
            Next
            If name IsNot Nothing Then
                result.Add(Tuple.Create(name, kind, start, mLines.Count))
            ElseIf result.Count > 0 AndAlso start <= mLines.Count Then
                Dim lastProc = result(result.Count - 1)
                result(result.Count - 1) = Tuple.Create(lastProc.Item1, lastProc.Item2, lastProc.Item3, mLines.Count)
            End If
            Return result
        End Function

        ''' <summary>The name of the procedure that holds line Line, or "" outside any.</summary>
        Public Function ProcOfLine(ByVal Line As Integer, ByRef ProcKind As vbext_ProcKind) As String
            For Each p In Procedures()
                If Line >= p.Item3 AndAlso Line <= p.Item4 Then
                    ProcKind = p.Item2
                    Return p.Item1
                End If
            Next
            ProcKind = vbext_ProcKind.vbext_pk_Proc
            Return ""
        End Function

        Public Function ProcCountLines(ByVal ProcName As String, ByVal ProcKind As vbext_ProcKind) As Integer
            Dim p = Procedures().FirstOrDefault(Function(x) String.Equals(x.Item1, ProcName, StringComparison.OrdinalIgnoreCase) AndAlso x.Item2 = ProcKind)
            If p Is Nothing Then Throw New ArgumentException("Sub or Function not defined: " & ProcName)
            Return p.Item4 - p.Item3 + 1
        End Function
    End Class

    ''' <summary>A code pane: its module and the selection in it (lines and columns 1-based).</summary>
    Public Class CodePane
        Private mStartLine As Integer = 1, mStartColumn As Integer = 1, mEndLine As Integer = 1, mEndColumn As Integer = 1

        Public ReadOnly Property CodeModule As CodeModule

        Friend Sub New(ByVal codeModule As CodeModule)
            Me.CodeModule = codeModule
        End Sub

        Public Sub GetSelection(ByRef StartLine As Integer, ByRef StartColumn As Integer, ByRef EndLine As Integer, ByRef EndColumn As Integer)
            StartLine = mStartLine
            StartColumn = mStartColumn
            EndLine = mEndLine
            EndColumn = mEndColumn
        End Sub

        Public Sub SetSelection(ByVal StartLine As Integer, ByVal StartColumn As Integer, ByVal EndLine As Integer, ByVal EndColumn As Integer)
            mStartLine = StartLine
            mStartColumn = StartColumn
            mEndLine = EndLine
            mEndColumn = EndColumn
        End Sub
    End Class

    Public Class Window
        Public Property Caption As String
        Public Property Type As vbext_WindowType
    End Class

    Public Class Reference
        Public Property Name As String
    End Class

    Public Class References
        Inherits StandInItems(Of Reference)

        Friend Sub New()
            MyBase.New(1, Function(r) r.Name)
        End Sub

        Public Function AddFromGuid(ByVal Guid As String, ByVal Major As Integer, ByVal Minor As Integer) As Reference
            ' The reference's name is the GUID string, and Major and Minor are ignored; VBA looks
            ' up the registered type library, gives the reference that library's name, and fails
            ' if the library is not registered.
            Dim reference As New Reference With {.Name = Guid}
            List.Add(reference)
            Return reference
        End Function
    End Class
End Namespace
