' Stand-in for the Office command bars (Microsoft.Office.Core): bars, their controls, buttons
' that raise Click when executed, and popups that hold a bar of their own. The stand-in VBA
' editor window (Vbe.vb) shows them as menus and tool bars.
Namespace Microsoft.Office.Core
    Public Enum MsoControlType
        msoControlCustom = 0
        msoControlButton = 1
        msoControlPopup = 10
    End Enum

    Public Enum MsoButtonStyle
        msoButtonAutomatic = 0
        msoButtonIcon = 1
        msoButtonCaption = 2
        msoButtonIconAndCaption = 3
    End Enum

    Public Enum MsoBarPosition
        msoBarLeft = 0
        msoBarTop = 1
        msoBarRight = 2
        msoBarBottom = 3
        msoBarFloating = 4
        msoBarPopup = 5
        msoBarMenuBar = 6
    End Enum

    Public Enum MsoBarType
        msoBarTypeNormal = 0
        msoBarTypeMenuBar = 1
        msoBarTypePopup = 2
    End Enum

    Public Class CommandBars
        Implements IEnumerable

        Private ReadOnly mBars As New List(Of CommandBar)

        Public ReadOnly Property Count As Integer
            Get
                Return mBars.Count
            End Get
        End Property

        ''' <summary>A bar by its 1-based index or by name; a popup's own bar is found by name too.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As CommandBar
            Get
                If TypeOf Index Is String Then
                    Dim found As CommandBar = Find(CStr(Index), mBars)
                    If found Is Nothing Then Throw New ArgumentException("Command bar not found: " & CStr(Index))
                    Return found
                End If
                Return mBars(CInt(Index) - 1)
            End Get
        End Property

        Private Shared Function Find(ByVal name As String, ByVal bars As IEnumerable(Of CommandBar)) As CommandBar
            For Each bar As CommandBar In bars
                If String.Equals(bar.Name, name, StringComparison.OrdinalIgnoreCase) Then Return bar
                Dim inner As CommandBar = Find(name, From c In bar.Controls.Cast(Of CommandBarControl)() Where c.CommandBar IsNot Nothing Select c.CommandBar)
                If inner IsNot Nothing Then Return inner
            Next
            Return Nothing
        End Function

        Public Function Add(Optional ByVal Name As Object = Nothing, Optional ByVal Position As Object = Nothing, Optional ByVal MenuBar As Object = Nothing, Optional ByVal Temporary As Object = Nothing) As CommandBar
            If Name IsNot Nothing AndAlso Find(CStr(Name), mBars) IsNot Nothing Then
                Throw New ArgumentException("A command bar with this name exists: " & CStr(Name))
            End If
            Dim bar As New CommandBar With {.Name = CStr(Name)}
            If MenuBar IsNot Nothing AndAlso CBool(MenuBar) Then bar.Type = MsoBarType.msoBarTypeMenuBar
            If Position IsNot Nothing AndAlso CInt(Position) = MsoBarPosition.msoBarPopup Then bar.Type = MsoBarType.msoBarTypePopup
            mBars.Add(bar)
            Return bar
        End Function

        Public ReadOnly Property ActiveMenuBar As CommandBar
            Get
                Return mBars.FirstOrDefault(Function(b) b.Type = MsoBarType.msoBarTypeMenuBar)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mBars.GetEnumerator()
        End Function
    End Class

    Public Class CommandBar
        Public Property Name As String
        Public Property Visible As Boolean
        Public Property Type As MsoBarType
        Public ReadOnly Property Controls As New CommandBarControls

        Public Function FindControl(Optional ByVal Type As Object = Nothing, Optional ByVal Id As Object = Nothing, Optional ByVal Tag As Object = Nothing, Optional ByVal Visible As Object = Nothing, Optional ByVal Recursive As Object = Nothing) As CommandBarControl
            For Each c As CommandBarControl In Controls
                If (Id Is Nothing OrElse c.Id = CInt(Id)) AndAlso (Tag Is Nothing OrElse c.Tag = CStr(Tag)) AndAlso
                   (Type Is Nothing OrElse c.Type = CInt(Type)) Then Return c
                ' Popups' bars are always searched, as though Recursive were True, and Visible is
                ' never checked; Office searches inside popups only when Recursive is True.
                If c.CommandBar IsNot Nothing Then
                    Dim inner As CommandBarControl = c.CommandBar.FindControl(Type, Id, Tag, Visible, Recursive)
                    If inner IsNot Nothing Then Return inner
                End If
            Next
            Return Nothing
        End Function
    End Class

    Public Class CommandBarControls
        Inherits StandInItems(Of CommandBarControl)

        Friend Sub New()
            MyBase.New(1, Function(c) c.Caption)
        End Sub

        Public Function Add(Optional ByVal Type As Object = Nothing, Optional ByVal Id As Object = Nothing, Optional ByVal Parameter As Object = Nothing, Optional ByVal Before As Object = Nothing, Optional ByVal Temporary As Object = Nothing) As CommandBarControl
            Dim c As CommandBarControl
            ' Any type other than a popup gives a button here, where Office creates a control of
            ' the type asked for.
            If Type IsNot Nothing AndAlso CInt(Type) = MsoControlType.msoControlPopup Then
                c = New CommandBarPopup
            Else
                c = New CommandBarButton
            End If
            ' Only the number is stored; in Office an Id of a built-in control gives that
            ' control's caption and action.
            If Id IsNot Nothing Then c.Id = CInt(Id)
            If Before IsNot Nothing Then List.Insert(CInt(Before) - 1, c) Else List.Add(c)
            Return c
        End Function
    End Class

    Public Class CommandBarControl
        Public Property Caption As String = ""
        Public Property Tag As String = ""
        Public Property DescriptionText As String = ""
        Public Property Id As Integer
        Public Property Enabled As Boolean = True
        Public Property BeginGroup As Boolean
        Public Overridable ReadOnly Property Type As MsoControlType
            Get
                Return MsoControlType.msoControlCustom
            End Get
        End Property

        ''' <summary>The bar a popup opens; Nothing for a button.</summary>
        Public Overridable ReadOnly Property CommandBar As CommandBar
            Get
                Return Nothing
            End Get
        End Property

        ''' <summary>The controls of a popup's bar; Nothing for a button.</summary>
        Public ReadOnly Property Controls As CommandBarControls
            Get
                Return If(CommandBar Is Nothing, Nothing, CommandBar.Controls)
            End Get
        End Property

        Public Overridable Sub Execute()
        End Sub
    End Class

    Public Class CommandBarButton
        Inherits CommandBarControl

        Public Event Click(ByVal Ctrl As CommandBarButton, ByRef CancelDefault As Boolean)

        Public Property Style As MsoButtonStyle
        Public Property FaceId As Integer

        Public Overrides ReadOnly Property Type As MsoControlType
            Get
                Return MsoControlType.msoControlButton
            End Get
        End Property

        Public Overrides Sub Execute()
            Dim cancel As Boolean = False
            ' CancelDefault is dropped after the event, since no control here has a built-in
            ' action for it to stop.
            RaiseEvent Click(Me, cancel)
        End Sub
    End Class

    Public Class CommandBarPopup
        Inherits CommandBarControl

        Private ReadOnly mBar As New CommandBar With {.Type = MsoBarType.msoBarTypePopup}

        Public Overrides ReadOnly Property Type As MsoControlType
            Get
                Return MsoControlType.msoControlPopup
            End Get
        End Property

        Public Overrides ReadOnly Property CommandBar As CommandBar
            Get
                Return mBar
            End Get
        End Property
    End Class
End Namespace
