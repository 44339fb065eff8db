' Stand-in for the UI framework's link menu (see README.md): a list of links, each with its sub
' links indented under it, that opens the page of its linked PanelManager that a link names.
Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Enum LinkMenuItemState
        Normal
        Hot
        Active
    End Enum

    Public Enum ThemedLinkMenuGlyph
        None
        OpenCaratRight
    End Enum

    Public Enum LinkMenuItemRenderStyle
        StandardLinks
        Office2007Button
    End Enum

    Public Enum LinkMenuItemBehavior
        ClickandStick
        StandardLinks
    End Enum

    Public Class ThemedLinkMenuClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal item As ThemedLinkMenuItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As ThemedLinkMenuItem

    End Class

    Public Class ThemedLinkMenuClickingEventArgs
        Inherits ThemedLinkMenuClickEventArgs

        Public Sub New(ByVal item As ThemedLinkMenuItem)
            MyBase.New(item)
        End Sub

        Public Property Cancel As Boolean

    End Class

    Public Class ThemedLinkMenuOwnerDrawEventArgs
        Inherits ThemedLinkMenuClickEventArgs

        Public Sub New(ByVal item As ThemedLinkMenuItem, ByVal graphics As Graphics)
            MyBase.New(item)
            Me.Graphics = graphics
        End Sub

        Public ReadOnly Property Graphics As Graphics
        Public Property Handled As Boolean

    End Class

    Public Class ThemedLinkMenuItem

        Private _Visible As Boolean = True
        Friend Owner As ThemedLinkMenu
        Friend Level As Integer

        Public Property Key As String
        Public Property Title As String
        Public Property PanelManagerPageName As String
        Public Property GroupKey As String
        Public Property RightGlyph As ThemedLinkMenuGlyph
        Public Property Bounds As Rectangle
        Public ReadOnly Property SubLinks As New List(Of ThemedLinkMenuItem)

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(ByVal value As Boolean)
                _Visible = value
                If Owner IsNot Nothing Then
                    Owner.LayoutItems()
                    Owner.Invalidate()
                End If
            End Set
        End Property

        ''' <summary>Hot while the mouse is over the item; else Active for the clicked item of a Click and Stick menu.</summary>
        Public ReadOnly Property State As LinkMenuItemState
            Get
                If Owner Is Nothing Then Return LinkMenuItemState.Normal
                If Owner.HotItem Is Me Then Return LinkMenuItemState.Hot
                If Owner.ActiveItem Is Me AndAlso Owner.LinkItemBehavior = LinkMenuItemBehavior.ClickandStick Then Return LinkMenuItemState.Active
                Return LinkMenuItemState.Normal
            End Get
        End Property

    End Class

    Public Class ThemedLinkMenu
        Inherits Control

        Private _ItemRenderStyle As LinkMenuItemRenderStyle = LinkMenuItemRenderStyle.StandardLinks
        Private _LinkItemBehavior As LinkMenuItemBehavior = LinkMenuItemBehavior.ClickandStick
        Private _ThemeSupport As ApplicationThemeSupport = ApplicationThemeSupport.Full
        Private _ItemBackNormalBackground As Boolean
        Private _SubItemBackgroundGradientEnd As Color = SystemColors.Window
        Friend HotItem, ActiveItem As ThemedLinkMenuItem

        Public Event ItemClicking(ByVal sender As Object, ByVal e As ThemedLinkMenuClickingEventArgs)
        Public Event ItemClicked(ByVal sender As Object, ByVal e As ThemedLinkMenuClickEventArgs)
        Public Event ActiveItemChanged(ByVal sender As Object, ByVal e As ThemedLinkMenuClickEventArgs)
        Public Event OwnerDrawItemBackground(ByVal sender As Object, ByVal e As ThemedLinkMenuOwnerDrawEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property ItemCollection As New List(Of ThemedLinkMenuItem)
        Public Property LinkedPanelManager As PanelManager
        Public Property ShowNoItemsText As Boolean

        Public Property ItemRenderStyle As LinkMenuItemRenderStyle
            Get
                Return _ItemRenderStyle
            End Get
            Set(ByVal value As LinkMenuItemRenderStyle)
                _ItemRenderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property LinkItemBehavior As LinkMenuItemBehavior
            Get
                Return _LinkItemBehavior
            End Get
            Set(ByVal value As LinkMenuItemBehavior)
                _LinkItemBehavior = value
                Invalidate()
            End Set
        End Property

        Public Property ThemeSupport As ApplicationThemeSupport
            Get
                Return _ThemeSupport
            End Get
            Set(ByVal value As ApplicationThemeSupport)
                _ThemeSupport = value
                Invalidate()
            End Set
        End Property

        Public Property ItemBackNormalBackground As Boolean
            Get
                Return _ItemBackNormalBackground
            End Get
            Set(ByVal value As Boolean)
                _ItemBackNormalBackground = value
                Invalidate()
            End Set
        End Property

        Public Property SubItemBackgroundGradientEnd As Color
            Get
                Return _SubItemBackgroundGradientEnd
            End Get
            Set(ByVal value As Color)
                _SubItemBackgroundGradientEnd = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Makes the top-level item at the index (sub links not counted) active, as a click would.</summary>
        Public Sub SetActiveItem(ByVal index As Integer)
            Activate(ItemCollection(index))
        End Sub

        Private Sub Activate(ByVal item As ThemedLinkMenuItem)
            If item.PanelManagerPageName <> "" AndAlso LinkedPanelManager IsNot Nothing Then LinkedPanelManager.ShowPage(item.PanelManagerPageName)
            If item Is ActiveItem Then Return
            ActiveItem = item
            Invalidate()
            RaiseEvent ActiveItemChanged(Me, New ThemedLinkMenuClickEventArgs(item))
        End Sub

        ''' <summary>Lays the visible items out top down, sub links indented under their item, and returns them in that order.</summary>
        Friend Function LayoutItems() As List(Of ThemedLinkMenuItem)
            Dim shown As New List(Of ThemedLinkMenuItem)()
            LayoutItems(ItemCollection, 0, 4, shown)
            Return shown
        End Function

        Private Function LayoutItems(ByVal items As List(Of ThemedLinkMenuItem), ByVal level As Integer, ByVal top As Integer, ByVal shown As List(Of ThemedLinkMenuItem)) As Integer
            For Each item As ThemedLinkMenuItem In items
                item.Owner = Me
                item.Level = level
                If item.Visible Then
                    Dim height As Integer = If(level = 0, 26, 20)
                    item.Bounds = New Rectangle(4 + level * 14, top, Width - 8 - level * 14, height - 2)
                    shown.Add(item)
                    top = LayoutItems(item.SubLinks, level + 1, top + height, shown)
                End If
            Next
            Return top
        End Function

        Private Function ItemAt(ByVal location As Point) As ThemedLinkMenuItem
            Return LayoutItems().FirstOrDefault(Function(item) item.Bounds.Contains(location))
        End Function

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            Dim item As ThemedLinkMenuItem = ItemAt(e.Location)
            If item IsNot HotItem Then
                HotItem = item
                Invalidate()
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            HotItem = Nothing
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            Dim item As ThemedLinkMenuItem = ItemAt(e.Location)
            If item IsNot Nothing Then
                Dim clicking As New ThemedLinkMenuClickingEventArgs(item)
                RaiseEvent ItemClicking(Me, clicking)
                If Not clicking.Cancel Then
                    Activate(item)
                    RaiseEvent ItemClicked(Me, New ThemedLinkMenuClickEventArgs(item))
                End If
            End If
            MyBase.OnMouseClick(e)
        End Sub

        ''' <summary>None: the menu's own plain colours; ColorsOnly and Full: the application theme's.</summary>
        Private Function Colors() As ThemeColors
            If ThemeSupport <> ApplicationThemeSupport.None Then Return DefaultApplicationTheme.Current
            Return New ThemeColors() With {.Back = BackColor, .Normal = SystemColors.Window, .Hot = SystemColors.ControlLight,
                .Active = SystemColors.ControlDark, .Border = SystemColors.ControlDarkDark, .Text = ForeColor}
        End Function

        ''' <summary>Full draws the theme's gradients; None and ColorsOnly fill with one colour.</summary>
        Private Sub Fill(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal color As Color, ByVal gradientEnd As Color)
            If ThemeSupport <> ApplicationThemeSupport.Full Then gradientEnd = color
            Using brush As New LinearGradientBrush(bounds, color, gradientEnd, LinearGradientMode.Vertical)
                g.FillRectangle(brush, bounds)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim colors As ThemeColors = Me.Colors()
            Dim shown As List(Of ThemedLinkMenuItem) = LayoutItems()
            Fill(e.Graphics, ClientRectangle, colors.Back, colors.Normal)
            If shown.Count = 0 AndAlso ShowNoItemsText Then
                TextRenderer.DrawText(e.Graphics, "There are no items to show.", Font, ClientRectangle, colors.Text, TextFormatFlags.HorizontalCenter Or TextFormatFlags.WordBreak)
            End If
            For Each item As ThemedLinkMenuItem In shown
                Dim state As LinkMenuItemState = item.State
                If item.Level > 0 Then
                    Dim row As New Rectangle(0, item.Bounds.Top - 1, Width, 20)
                    Using brush As New LinearGradientBrush(row, colors.Back, SubItemBackgroundGradientEnd, LinearGradientMode.Horizontal)
                        e.Graphics.FillRectangle(brush, row)
                    End Using
                End If
                Dim ownerDraw As New ThemedLinkMenuOwnerDrawEventArgs(item, e.Graphics)
                RaiseEvent OwnerDrawItemBackground(Me, ownerDraw)
                If Not ownerDraw.Handled AndAlso ItemRenderStyle = LinkMenuItemRenderStyle.Office2007Button AndAlso (state <> LinkMenuItemState.Normal OrElse ItemBackNormalBackground) Then
                    Dim back As Color = If(state = LinkMenuItemState.Hot, colors.Hot, If(state = LinkMenuItemState.Active, colors.Active, colors.Normal))
                    Fill(e.Graphics, item.Bounds, ControlPaint.LightLight(back), back)
                    Using border As New Pen(colors.Border)
                        e.Graphics.DrawRectangle(border, item.Bounds.X, item.Bounds.Y, item.Bounds.Width - 1, item.Bounds.Height - 1)
                    End Using
                End If
                If item.RightGlyph = ThemedLinkMenuGlyph.OpenCaratRight Then
                    Dim x As Integer = item.Bounds.Right - 12, y As Integer = item.Bounds.Top + item.Bounds.Height \ 2
                    Using caret As New Pen(colors.Text, 2)
                        e.Graphics.DrawLines(caret, New Point() {New Point(x, y - 4), New Point(x + 4, y), New Point(x, y + 4)})
                    End Using
                End If
                Dim text As Rectangle = Rectangle.Inflate(item.Bounds, -4, 0)
                Using font As New Font(Me.Font, If(state = LinkMenuItemState.Active, FontStyle.Bold, FontStyle.Regular)), underline As New Pen(colors.Text)
                    TextRenderer.DrawText(e.Graphics, item.Title, font, text, colors.Text, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                    If state = LinkMenuItemState.Hot AndAlso ItemRenderStyle = LinkMenuItemRenderStyle.StandardLinks Then
                        ' A hot link is underlined with a line of its own: an underlined font's line is clipped on these short rows.
                        Dim y As Integer = text.Top + (text.Height + font.Height) \ 2 - 1
                        e.Graphics.DrawLine(underline, text.Left, y, text.Left + Math.Min(TextRenderer.MeasureText(item.Title, font).Width, text.Width), y)
                    End If
                End Using
            Next
            MyBase.OnPaint(e)
        End Sub

    End Class

End Namespace
