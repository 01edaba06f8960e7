' Stand-in for the multi-column combo box MTGCComboBox and its item MTGCComboBoxItem: a
' ComboBox of items with four columns. The box shows the first column; its drop-down list shows
' the first ColumnNum columns side by side, each as wide as ColumnWidth ("250;210;0") gives, a
' width of 0 hiding the column. The other look-and-feel properties are accepted and have no effect.
Public Class MTGCComboBox
    Inherits ComboBox

    Public Enum TipiBordi
        Fisso3D = 0
        Fixed3D = 1
        System = 2
        [Single] = 3
    End Enum

    Public Enum CaricamentoCombo
        ComboBoxItem = 0
        IdAndDescription = 1
        Manual = 2
        Manuale = 3
    End Enum

    Public Enum CustomDropDownStyle
        DropDown = 0
        DropDownList = 1
        Standard = 2
    End Enum

    Private mDropDownStyle As CustomDropDownStyle

    Public Property BorderStyle As TipiBordi
    Public Property CharacterCasing As CharacterCasing
    Public Property ColumnNum As Integer
    Public Property ColumnWidth As String
    Public Property DropDownBackColor As Color
    Public Property DropDownForeColor As Color
    Public Property GridLineColor As Color
    Public Property GridLineHorizontal As Boolean
    Public Property GridLineVertical As Boolean
    Public Property LoadingType As CaricamentoCombo
    Public Property ManagingFastMouseMoving As Boolean
    Public Property ManagingFastMouseMovingInterval As Integer

    Public Shadows Property DropDownStyle As CustomDropDownStyle
        Get
            Return mDropDownStyle
        End Get
        Set(ByVal value As CustomDropDownStyle)
            mDropDownStyle = value
            MyBase.DropDownStyle = If(value = CustomDropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
        End Set
    End Property

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 Then
            Dim item = TryCast(Items(e.Index), MTGCComboBoxItem)
            Dim columns As String() = If(item Is Nothing, {Items(e.Index).ToString()}, {item.col1, item.col2, item.col3, item.col4})
            Dim widths As String() = If(ColumnWidth, "").Split(";"c)
            ' The box itself (not the list) shows the first column across its whole width.
            Dim inBox As Boolean = (e.State And DrawItemState.ComboBoxEdit) <> 0
            Dim x As Integer = e.Bounds.X
            For i As Integer = 0 To If(inBox, 1, Math.Min(ColumnNum, columns.Length)) - 1
                Dim width As Integer = If(inBox, e.Bounds.Width, If(i < widths.Length, CInt(Val(widths(i))), 0))
                If width > 0 Then
                    TextRenderer.DrawText(e.Graphics, columns(i), e.Font, New Rectangle(x, e.Bounds.Y, width, e.Bounds.Height), e.ForeColor, TextFormatFlags.EndEllipsis)
                    x += width
                End If
            Next
        End If
        e.DrawFocusRectangle()
        MyBase.OnDrawItem(e)
    End Sub

    ''' <summary>Selects and shows the item whose first column is the value; otherwise the value is typed into the box.</summary>
    Public Shadows Property SelectedText As String
        Get
            Return MyBase.SelectedText
        End Get
        Set(ByVal value As String)
            Dim i As Integer = FindStringExact(value)
            If i >= 0 Then
                SelectedIndex = i
                If Text <> value Then Text = value
            ElseIf MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then
                MyBase.SelectedText = value
            End If
        End Set
    End Property
End Class

Public Class MTGCComboBoxItem
    Public Property col1 As String
    Public Property col2 As String
    Public Property col3 As String
    Public Property col4 As String

    Public Sub New(ByVal col1 As String, ByVal col2 As String, ByVal col3 As String, ByVal col4 As String)
        Me.col1 = col1
        Me.col2 = col2
        Me.col3 = col3
        Me.col4 = col4
    End Sub

    Public ReadOnly Property Text As String
        Get
            Return col1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return col1
    End Function
End Class
