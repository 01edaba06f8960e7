' Stand-in for the QWhale syntax editor library (QWhale.Common, QWhale.Editor, QWhale.Syntax):
' an editable multi-line text box whose Text is the code, and the parser and option types the
' form designers set. No highlighting, outlining or gutter.
Imports System.ComponentModel

Namespace QWhale.Common
    Public Enum EditBorderStyle
        None = 0
        [Single] = 1
        Fixed3D = 2
        Fixed = 3
        Sunken = 4
    End Enum
End Namespace

Namespace QWhale.Syntax
    <Flags()> Public Enum SyntaxOptions
        None = 0
        Outline = 1
        SmartIndent = 2
        CodeCompletion = 4
        QuickInfoTips = 8
        IdentifyFunctions = 16
        IdentifyKeywords = 32
        CaseInsensitiveKeywords = 64
        FormatCase = 128
        LoadConfiguration = 256
    End Enum

    Public Class SyntaxParser
        Inherits Component
        Public Property DefaultState As Integer
        Public Property Options As SyntaxOptions
        Public Property XmlScheme As String
    End Class
End Namespace

Namespace QWhale.Syntax.Parsers
    Public Class VbParser
        Inherits QWhale.Syntax.SyntaxParser
    End Class
End Namespace

Namespace QWhale.Editor
    Public Enum GutterOptions
        None = 0
    End Enum

    <Flags()> Public Enum OutlineOptions
        None = 0
        Blocks = 1
        MultilineComments = 2
        SingleLineComments = 4
        Regions = 8
        DrawOutlineArea = 16
        DrawLines = 32
        DrawButtons = 64
        ShowHints = 128
    End Enum

    Public Class EditMargin
        Public Property ColumnPositions As Integer()
    End Class

    Public Class Gutter
        Public Property Options As GutterOptions
        Public Property ShowBookmarkHints As Boolean
        Public Property Visible As Boolean
    End Class

    Public Class Outlining
        Public Property OutlineOptions As OutlineOptions
    End Class

    Public Class SyntaxEdit
        Inherits TextBox

        Public Sub New()
            Multiline = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            WordWrap = False
            AcceptsTab = True
            AcceptsReturn = True
            Font = New Font(FontFamily.GenericMonospace, 9)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Setting this only stores the value and leaves the TextBox's own border unchanged,
        ''' whereas in QWhale the border style changes how the editor's border is drawn.
        ''' </summary>
        Public Shadows Property BorderStyle As QWhale.Common.EditBorderStyle
        Public ReadOnly Property EditMargin As New EditMargin
        Public ReadOnly Property Gutter As New Gutter
        Public ReadOnly Property Outlining As New Outlining
        Public Property Lexer As QWhale.Syntax.SyntaxParser
        Public Property UseDefaultMenu As Boolean

        ''' <summary>The form's context menu replaces the text box's own.</summary>
        Protected Overrides Sub OnContextMenuStripChanged(ByVal e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            If ContextMenuStrip IsNot Nothing Then ContextMenu = Nothing
        End Sub

        ''' <summary>Puts the caret at column x of line y (both 0-based).</summary>
        Public Sub MoveTo(ByVal x As Integer, ByVal y As Integer)
            Dim pos As Integer = GetFirstCharIndexFromLine(Math.Min(y, Math.Max(Lines.Length - 1, 0)))
            SelectionStart = Math.Max(pos, 0) + x
            SelectionLength = 0
        End Sub
    End Class
End Namespace
