' Stand-in for the UI framework's form, controls and application theme (see README.md): the
' members that Form1 uses, written from its calls.
Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Enum ApplicationThemeName
        OfficeXP2003
    End Enum

    Public Enum ApplicationThemeSupport
        None
        ColorsOnly
        Full
    End Enum

    ''' <summary>The colours that a themed control draws with.</summary>
    Friend Class ThemeColors
        Public Back, Normal, Hot, Active, Border, Text As Color
    End Class

    ''' <summary>Sets the colours of the application's theme, which the themed controls draw with.</summary>
    Public Class DefaultApplicationTheme
        Inherits Component

        Private _Theme As ApplicationThemeName

        ''' <summary>The application theme's colours; plain system colours until a theme is set.</summary>
        Friend Shared Current As New ThemeColors() With {.Back = SystemColors.Control, .Normal = SystemColors.ControlLightLight,
            .Hot = SystemColors.ControlLight, .Active = SystemColors.ControlDark, .Border = SystemColors.ControlDarkDark, .Text = SystemColors.ControlText}

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property SynchronizingObject As ISynchronizeInvoke

        Public Property Theme As ApplicationThemeName
            Get
                Return _Theme
            End Get
            Set(ByVal value As ApplicationThemeName)
                _Theme = value
                If value = ApplicationThemeName.OfficeXP2003 Then
                    Current = New ThemeColors() With {.Back = Color.FromArgb(221, 236, 254), .Normal = Color.FromArgb(158, 190, 245),
                        .Hot = Color.FromArgb(255, 231, 162), .Active = Color.FromArgb(255, 171, 63), .Border = Color.FromArgb(0, 45, 150), .Text = Color.FromArgb(0, 21, 110)}
                End If
            End Set
        End Property

    End Class

    Public Class StandardForm
        Inherits Form

        ''' <summary>The business object that the form's MaintenanceFormToolStrip works on.</summary>
        Public Property PrimaryBusinessObject As BusinessObject

    End Class

    ''' <summary>Shows one page of its PageCollection at a time: the one at CurrentPageIndex.</summary>
    Public Class PanelManager
        Inherits Panel

        Private _CurrentPageIndex As Integer

        Public ReadOnly Property PageCollection As New List(Of PanelManagerPage)
        Public Property ParentContainer As ContainerControl
        Public Property ShowPageNumbersInDesigner As Boolean

        Public Property CurrentPageIndex As Integer
            Get
                Return _CurrentPageIndex
            End Get
            Set(ByVal value As Integer)
                _CurrentPageIndex = value
                For index As Integer = 0 To PageCollection.Count - 1
                    PageCollection(index).Visible = (index = value)
                Next
            End Set
        End Property

        Friend Sub ShowPage(ByVal name As String)
            CurrentPageIndex = PageCollection.FindIndex(Function(page) page.Name = name)
        End Sub

        Protected Overrides Sub OnCreateControl()
            CurrentPageIndex = _CurrentPageIndex
            MyBase.OnCreateControl()
        End Sub

    End Class

    Public Class PanelManagerPage
        Inherits Panel

        Public Property PageDescription As String

    End Class

    Public Class Button
        Inherits System.Windows.Forms.Button

        Public Property ParentContainer As ContainerControl

    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label

        Public Property IgnoreManageReadOnlyState As Boolean
        Public Property ParentContainer As ContainerControl

    End Class

    ''' <summary>Shows the BindingField of its business object's current row, and writes what is typed back to it.</summary>
    Public Class Textbox
        Inherits System.Windows.Forms.TextBox

        Private _BusinessObject As BusinessObject
        Private _Showing As Boolean

        Public Property BindingField As String
        Public Property BindingEditable As Boolean
        Public Property BusinessObjectEvaluated As Boolean

        Public Property BusinessObject As BusinessObject
            Get
                Return _BusinessObject
            End Get
            Set(ByVal value As BusinessObject)
                _BusinessObject = value
                AddHandler value.CurrentRowChanged, AddressOf ShowCurrentRow
            End Set
        End Property

        Private Sub ShowCurrentRow(ByVal sender As Object, ByVal e As EventArgs)
            _Showing = True
            Me.Text = Convert.ToString(_BusinessObject.Item(BindingField))
            _Showing = False
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not _Showing AndAlso _BusinessObject IsNot Nothing Then _BusinessObject.Item(BindingField) = Me.Text
            MyBase.OnTextChanged(e)
        End Sub

    End Class

    Public Class RadioButton
        Inherits System.Windows.Forms.RadioButton

        Public Property MyValue As Integer
        Public Property MyValueInitialized As Boolean
        Public Property ParentContainer As ContainerControl

    End Class

    ''' <summary>Its Value is the MyValue of the RadioButton in it that is checked; 0 when none is.</summary>
    Public Class RadioButtonGroup
        Inherits Panel

        Public Property BusinessObject As BusinessObject
        Public Property BusinessObjectEvaluated As Boolean

        Public Property Value As Integer
            Get
                Dim checked As RadioButton = Controls.OfType(Of RadioButton)().FirstOrDefault(Function(button) button.Checked)
                Return If(checked Is Nothing, 0, checked.MyValue)
            End Get
            Set(ByVal value As Integer)
                For Each button As RadioButton In Controls.OfType(Of RadioButton)()
                    button.Checked = (value <> 0 AndAlso button.MyValue = value)
                Next
            End Set
        End Property

    End Class

    ''' <summary>A box whose title bar and border are drawn in the application theme's colours.</summary>
    Public Class ThemedGroupBox
        Inherits Panel

        Public Property Title As String
        Public Property ParentContainer As ContainerControl

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim colors As ThemeColors = DefaultApplicationTheme.Current
            Dim bar As New Rectangle(0, 0, Width - 1, 20)
            Using fill As New LinearGradientBrush(bar, colors.Back, colors.Normal, LinearGradientMode.Vertical), border As New Pen(colors.Border), bold As New Font(Font, FontStyle.Bold)
                e.Graphics.FillRectangle(fill, bar)
                e.Graphics.DrawRectangle(border, 0, 0, Width - 1, Height - 1)
                TextRenderer.DrawText(e.Graphics, Title, bold, bar, colors.Text, TextFormatFlags.VerticalCenter)
            End Using
            MyBase.OnPaint(e)
        End Sub

    End Class

    ''' <summary>The header at the top of a form: its image, title and detail text on the theme's gradient.</summary>
    Public Class GradientFormHeader
        Inherits Control

        Private _DetailText As String

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Title As String
        Public Property HeaderImage As Image
        Public Property PropertyToLocalize As String
        Public Property ParentContainer As ContainerControl

        Public Property DetailText As String
            Get
                Return _DetailText
            End Get
            Set(ByVal value As String)
                _DetailText = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim colors As ThemeColors = DefaultApplicationTheme.Current
            Using fill As New LinearGradientBrush(ClientRectangle, colors.Normal, colors.Back, LinearGradientMode.Horizontal), titleFont As New Font(Font.FontFamily, 12, FontStyle.Bold)
                e.Graphics.FillRectangle(fill, ClientRectangle)
                If HeaderImage IsNot Nothing Then e.Graphics.DrawImage(HeaderImage, 8, (Height - HeaderImage.Height) \ 2)
                TextRenderer.DrawText(e.Graphics, Title, titleFont, New Point(64, 6), colors.Text)
                TextRenderer.DrawText(e.Graphics, DetailText, Font, New Rectangle(66, 28, Width - 70, Height - 28), colors.Text, TextFormatFlags.WordBreak)
            End Using
            MyBase.OnPaint(e)
        End Sub

    End Class

    Public Class ThemedContextMenuStrip
        Inherits ContextMenuStrip

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

    End Class

    ''' <summary>Moves through, adds, saves and undoes the rows of its form's PrimaryBusinessObject.</summary>
    Public Class MaintenanceFormToolStrip
        Inherits ToolStrip

        Public Sub New()
            MyBase.New()
            For Each action As String In New String() {"First", "Previous", "Next", "Last", "New", "Save", "Undo"}
                Items.Add(action, Nothing, AddressOf RunAction)
            Next
        End Sub

        Public Property ParentContainer As StandardForm
        Public Property UseAlternateThemeColors As Boolean

        Private Sub RunAction(ByVal sender As Object, ByVal e As EventArgs)
            Dim businessObject As BusinessObject = ParentContainer.PrimaryBusinessObject
            Select Case CType(sender, ToolStripItem).Text
                Case "First" : businessObject.MoveTo(0)
                Case "Previous" : businessObject.MoveTo(businessObject.CurrentRowIndex - 1)
                Case "Next" : businessObject.MoveTo(businessObject.CurrentRowIndex + 1)
                Case "Last" : businessObject.MoveTo(businessObject.RowCount - 1)
                Case "New" : businessObject.Add()
                Case "Save" : businessObject.Save()
                Case "Undo" : businessObject.Undo()
            End Select
        End Sub

    End Class

End Namespace
