<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ThemedLinkMenuItem1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem
        Dim ThemedLinkMenuItem2 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem
        Dim ThemedLinkMenuItem3 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem
        Dim ThemedLinkMenuItem4 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem
        Dim ThemedLinkMenuItem5 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem
        Dim ThemedLinkMenuItem6 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem
        Dim ThemedLinkMenuItem7 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem
        Dim ThemedLinkMenuItem8 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MyThemedLinkMenu = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenu
        Me.PanelManager1 = New MicroFour.StrataFrame.UI.Windows.Forms.PanelManager
        Me.AdvancedUsage = New MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
        Me.btnEditLinkMenuStyles = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.btnEditCustomers = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.btnHideShowItems = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.ChildThemedLinkMenu = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenu
        Me.LinkMenuStyles = New MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
        Me.ThemedGroupBox5 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.RadioButtonGroup3 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
        Me.Customers = New ThemedLinkMenuSample.CustomersBO(Me.components)
        Me.rbThemeSupport_Full = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.rbThemeSupport_None = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.rbThemeSupport_ColorsOnly = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.ThemedGroupBox4 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.RadioButtonGroup2 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
        Me.rbLinkBehavior_ClickandStick = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.rbLinkBehavior_StandardLinks = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.ThemedGroupBox3 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.RadioButtonGroup1 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
        Me.rbRenderStyle_StandardLinks = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.rbRenderStyle_Office2007 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.CustomersPage = New MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
        Me.ThemedGroupBox2 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.Label3 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label6 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Textbox4 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Textbox5 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label7 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Textbox6 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.ThemedGroupBox1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.Label5 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label4 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Textbox1 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Textbox3 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label2 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Textbox2 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.MaintenanceFormToolStrip1 = New MicroFour.StrataFrame.UI.Windows.Forms.MaintenanceFormToolStrip
        Me.MyGradientFormHeader = New MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader(Me.components)
        Me.DefaultApplicationTheme1 = New MicroFour.StrataFrame.UI.Windows.Forms.DefaultApplicationTheme(Me.components)
        Me.ThemedContextMenuStrip1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedContextMenuStrip(Me.components)
        Me.ContextItem1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextItem2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelManager1.SuspendLayout()
        Me.AdvancedUsage.SuspendLayout()
        Me.LinkMenuStyles.SuspendLayout()
        Me.ThemedGroupBox5.SuspendLayout()
        Me.RadioButtonGroup3.SuspendLayout()
        Me.ThemedGroupBox4.SuspendLayout()
        Me.RadioButtonGroup2.SuspendLayout()
        Me.ThemedGroupBox3.SuspendLayout()
        Me.RadioButtonGroup1.SuspendLayout()
        Me.CustomersPage.SuspendLayout()
        Me.ThemedGroupBox2.SuspendLayout()
        Me.ThemedGroupBox1.SuspendLayout()
        Me.ThemedContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MyThemedLinkMenu
        '
        Me.MyThemedLinkMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.MyThemedLinkMenu.ItemBackNormalBackground = True
        ThemedLinkMenuItem1.Key = "FirstPageLink"
        ThemedLinkMenuItem1.PanelManagerPageName = "CustomersPage"
        ThemedLinkMenuItem1.Title = "Customers"
        ThemedLinkMenuItem2.Key = "LinkMenuStylesLink"
        ThemedLinkMenuItem2.PanelManagerPageName = "LinkMenuStyles"
        ThemedLinkMenuItem3.GroupKey = "Sub1"
        ThemedLinkMenuItem3.Key = "SecondPage.Sub1Link"
        ThemedLinkMenuItem4.Title = "test"
        ThemedLinkMenuItem3.SubLinks.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem() {ThemedLinkMenuItem4})
        ThemedLinkMenuItem3.Title = "Sub1"
        ThemedLinkMenuItem5.GroupKey = "Sub2"
        ThemedLinkMenuItem5.Key = "SecondPage.Sub2Link"
        ThemedLinkMenuItem5.Title = "Sub2"
        ThemedLinkMenuItem2.SubLinks.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem() {ThemedLinkMenuItem3, ThemedLinkMenuItem5})
        ThemedLinkMenuItem2.Title = "Link Menu Styles"
        ThemedLinkMenuItem6.Key = "AdvancedUsageLink"
        ThemedLinkMenuItem6.PanelManagerPageName = "AdvancedUsage"
        ThemedLinkMenuItem6.Title = "Advanced Usage"
        Me.MyThemedLinkMenu.ItemCollection.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem() {ThemedLinkMenuItem1, ThemedLinkMenuItem2, ThemedLinkMenuItem6})
        Me.MyThemedLinkMenu.ItemRenderStyle = MicroFour.StrataFrame.UI.Windows.Forms.LinkMenuItemRenderStyle.Office2007Button
        Me.MyThemedLinkMenu.LinkedPanelManager = Me.PanelManager1
        Me.MyThemedLinkMenu.Location = New System.Drawing.Point(0, 60)
        Me.MyThemedLinkMenu.Name = "MyThemedLinkMenu"
        Me.MyThemedLinkMenu.Size = New System.Drawing.Size(150, 292)
        Me.MyThemedLinkMenu.SubItemBackgroundGradientEnd = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MyThemedLinkMenu.TabIndex = 1
        '
        'PanelManager1
        '
        Me.PanelManager1.Controls.Add(Me.AdvancedUsage)
        Me.PanelManager1.Controls.Add(Me.LinkMenuStyles)
        Me.PanelManager1.Controls.Add(Me.CustomersPage)
        Me.PanelManager1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelManager1.Location = New System.Drawing.Point(150, 60)
        Me.PanelManager1.Name = "PanelManager1"
        Me.PanelManager1.PageCollection.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage() {Me.CustomersPage, Me.LinkMenuStyles, Me.AdvancedUsage})
        Me.PanelManager1.ParentContainer = Me
        Me.PanelManager1.ShowPageNumbersInDesigner = True
        Me.PanelManager1.Size = New System.Drawing.Size(388, 292)
        Me.PanelManager1.TabIndex = 1
        '
        'AdvancedUsage
        '
        Me.AdvancedUsage.Controls.Add(Me.btnEditLinkMenuStyles)
        Me.AdvancedUsage.Controls.Add(Me.btnEditCustomers)
        Me.AdvancedUsage.Controls.Add(Me.btnHideShowItems)
        Me.AdvancedUsage.Controls.Add(Me.ChildThemedLinkMenu)
        Me.AdvancedUsage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvancedUsage.Location = New System.Drawing.Point(0, 0)
        Me.AdvancedUsage.Name = "AdvancedUsage"
        Me.AdvancedUsage.PageDescription = "Advanced Usage"
        Me.AdvancedUsage.Size = New System.Drawing.Size(0, 292)
        Me.AdvancedUsage.TabIndex = 0
        '
        'btnEditLinkMenuStyles
        '
        Me.btnEditLinkMenuStyles.Location = New System.Drawing.Point(154, 63)
        Me.btnEditLinkMenuStyles.Name = "btnEditLinkMenuStyles"
        Me.btnEditLinkMenuStyles.ParentContainer = Me
        Me.btnEditLinkMenuStyles.Size = New System.Drawing.Size(229, 23)
        Me.btnEditLinkMenuStyles.TabIndex = 3
        Me.btnEditLinkMenuStyles.Text = "Edit Link Menu Styles"
        '
        'btnEditCustomers
        '
        Me.btnEditCustomers.Location = New System.Drawing.Point(154, 34)
        Me.btnEditCustomers.Name = "btnEditCustomers"
        Me.btnEditCustomers.ParentContainer = Me
        Me.btnEditCustomers.Size = New System.Drawing.Size(229, 23)
        Me.btnEditCustomers.TabIndex = 2
        Me.btnEditCustomers.Text = "Edit Customers"
        '
        'btnHideShowItems
        '
        Me.btnHideShowItems.Location = New System.Drawing.Point(154, 5)
        Me.btnHideShowItems.Name = "btnHideShowItems"
        Me.btnHideShowItems.ParentContainer = Me
        Me.btnHideShowItems.Size = New System.Drawing.Size(229, 23)
        Me.btnHideShowItems.TabIndex = 1
        Me.btnHideShowItems.Text = "Hide/Show Items"
        '
        'ChildThemedLinkMenu
        '
        Me.ChildThemedLinkMenu.Dock = System.Windows.Forms.DockStyle.Left
        ThemedLinkMenuItem7.RightGlyph = MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuGlyph.OpenCaratRight
        ThemedLinkMenuItem7.Title = "Context Menu"
        ThemedLinkMenuItem8.Key = "CustomBackground"
        ThemedLinkMenuItem8.Title = "Custom Background"
        Me.ChildThemedLinkMenu.ItemCollection.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuItem() {ThemedLinkMenuItem7, ThemedLinkMenuItem8})
        Me.ChildThemedLinkMenu.LinkedPanelManager = Nothing
        Me.ChildThemedLinkMenu.Location = New System.Drawing.Point(0, 0)
        Me.ChildThemedLinkMenu.Name = "ChildThemedLinkMenu"
        Me.ChildThemedLinkMenu.ShowNoItemsText = True
        Me.ChildThemedLinkMenu.Size = New System.Drawing.Size(150, 292)
        Me.ChildThemedLinkMenu.SubItemBackgroundGradientEnd = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ChildThemedLinkMenu.TabIndex = 0
        Me.ChildThemedLinkMenu.ThemeSupport = MicroFour.StrataFrame.UI.Windows.Forms.ApplicationThemeSupport.None
        '
        'LinkMenuStyles
        '
        Me.LinkMenuStyles.Controls.Add(Me.ThemedGroupBox5)
        Me.LinkMenuStyles.Controls.Add(Me.ThemedGroupBox4)
        Me.LinkMenuStyles.Controls.Add(Me.ThemedGroupBox3)
        Me.LinkMenuStyles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkMenuStyles.Location = New System.Drawing.Point(0, 0)
        Me.LinkMenuStyles.Name = "LinkMenuStyles"
        Me.LinkMenuStyles.PageDescription = "LinkMenuStyles"
        Me.LinkMenuStyles.Size = New System.Drawing.Size(0, 292)
        Me.LinkMenuStyles.TabIndex = 0
        '
        'ThemedGroupBox5
        '
        Me.ThemedGroupBox5.Controls.Add(Me.RadioButtonGroup3)
        Me.ThemedGroupBox5.Location = New System.Drawing.Point(14, 15)
        Me.ThemedGroupBox5.Name = "ThemedGroupBox5"
        Me.ThemedGroupBox5.ParentContainer = Me
        Me.ThemedGroupBox5.Size = New System.Drawing.Size(362, 63)
        Me.ThemedGroupBox5.TabIndex = 2
        Me.ThemedGroupBox5.Title = "Theme Support"
        '
        'RadioButtonGroup3
        '
        Me.RadioButtonGroup3.BusinessObject = Me.Customers
        Me.RadioButtonGroup3.BusinessObjectEvaluated = True
        Me.RadioButtonGroup3.Controls.Add(Me.rbThemeSupport_Full)
        Me.RadioButtonGroup3.Controls.Add(Me.rbThemeSupport_None)
        Me.RadioButtonGroup3.Controls.Add(Me.rbThemeSupport_ColorsOnly)
        Me.RadioButtonGroup3.Location = New System.Drawing.Point(9, 29)
        Me.RadioButtonGroup3.Name = "RadioButtonGroup3"
        Me.RadioButtonGroup3.Size = New System.Drawing.Size(348, 26)
        Me.RadioButtonGroup3.TabIndex = 1
        Me.RadioButtonGroup3.Value = 0
        '
        'Customers
        '
        Me.Customers.ParentContainer = Me
        Me.Customers.SynchronizingObject = Me
        '
        'rbThemeSupport_Full
        '
        Me.rbThemeSupport_Full.AutoSize = True
        Me.rbThemeSupport_Full.Location = New System.Drawing.Point(255, 3)
        Me.rbThemeSupport_Full.MyValue = 3
        Me.rbThemeSupport_Full.MyValueInitialized = True
        Me.rbThemeSupport_Full.Name = "rbThemeSupport_Full"
        Me.rbThemeSupport_Full.ParentContainer = Me
        Me.rbThemeSupport_Full.Size = New System.Drawing.Size(41, 17)
        Me.rbThemeSupport_Full.TabIndex = 2
        Me.rbThemeSupport_Full.Text = "Full"
        '
        'rbThemeSupport_None
        '
        Me.rbThemeSupport_None.AutoSize = True
        Me.rbThemeSupport_None.Location = New System.Drawing.Point(0, 0)
        Me.rbThemeSupport_None.MyValue = 1
        Me.rbThemeSupport_None.MyValueInitialized = True
        Me.rbThemeSupport_None.Name = "rbThemeSupport_None"
        Me.rbThemeSupport_None.ParentContainer = Me
        Me.rbThemeSupport_None.Size = New System.Drawing.Size(51, 17)
        Me.rbThemeSupport_None.TabIndex = 0
        Me.rbThemeSupport_None.Text = "None"
        '
        'rbThemeSupport_ColorsOnly
        '
        Me.rbThemeSupport_ColorsOnly.AutoSize = True
        Me.rbThemeSupport_ColorsOnly.Location = New System.Drawing.Point(109, 0)
        Me.rbThemeSupport_ColorsOnly.MyValue = 2
        Me.rbThemeSupport_ColorsOnly.MyValueInitialized = True
        Me.rbThemeSupport_ColorsOnly.Name = "rbThemeSupport_ColorsOnly"
        Me.rbThemeSupport_ColorsOnly.ParentContainer = Me
        Me.rbThemeSupport_ColorsOnly.Size = New System.Drawing.Size(78, 17)
        Me.rbThemeSupport_ColorsOnly.TabIndex = 1
        Me.rbThemeSupport_ColorsOnly.Text = "Colors Only"
        '
        'ThemedGroupBox4
        '
        Me.ThemedGroupBox4.Controls.Add(Me.RadioButtonGroup2)
        Me.ThemedGroupBox4.Location = New System.Drawing.Point(14, 189)
        Me.ThemedGroupBox4.Name = "ThemedGroupBox4"
        Me.ThemedGroupBox4.ParentContainer = Me
        Me.ThemedGroupBox4.Size = New System.Drawing.Size(362, 83)
        Me.ThemedGroupBox4.TabIndex = 1
        Me.ThemedGroupBox4.Title = "Link Item Behavior"
        '
        'RadioButtonGroup2
        '
        Me.RadioButtonGroup2.BusinessObject = Me.Customers
        Me.RadioButtonGroup2.BusinessObjectEvaluated = True
        Me.RadioButtonGroup2.Controls.Add(Me.rbLinkBehavior_ClickandStick)
        Me.RadioButtonGroup2.Controls.Add(Me.rbLinkBehavior_StandardLinks)
        Me.RadioButtonGroup2.Location = New System.Drawing.Point(9, 29)
        Me.RadioButtonGroup2.Name = "RadioButtonGroup2"
        Me.RadioButtonGroup2.Size = New System.Drawing.Size(348, 43)
        Me.RadioButtonGroup2.TabIndex = 1
        Me.RadioButtonGroup2.Value = 0
        '
        'rbLinkBehavior_ClickandStick
        '
        Me.rbLinkBehavior_ClickandStick.AutoSize = True
        Me.rbLinkBehavior_ClickandStick.Location = New System.Drawing.Point(0, 0)
        Me.rbLinkBehavior_ClickandStick.MyValue = 1
        Me.rbLinkBehavior_ClickandStick.MyValueInitialized = True
        Me.rbLinkBehavior_ClickandStick.Name = "rbLinkBehavior_ClickandStick"
        Me.rbLinkBehavior_ClickandStick.ParentContainer = Me
        Me.rbLinkBehavior_ClickandStick.Size = New System.Drawing.Size(96, 17)
        Me.rbLinkBehavior_ClickandStick.TabIndex = 0
        Me.rbLinkBehavior_ClickandStick.Text = "Click and Stick"
        '
        'rbLinkBehavior_StandardLinks
        '
        Me.rbLinkBehavior_StandardLinks.AutoSize = True
        Me.rbLinkBehavior_StandardLinks.Location = New System.Drawing.Point(0, 23)
        Me.rbLinkBehavior_StandardLinks.MyValue = 2
        Me.rbLinkBehavior_StandardLinks.MyValueInitialized = True
        Me.rbLinkBehavior_StandardLinks.Name = "rbLinkBehavior_StandardLinks"
        Me.rbLinkBehavior_StandardLinks.ParentContainer = Me
        Me.rbLinkBehavior_StandardLinks.Size = New System.Drawing.Size(96, 17)
        Me.rbLinkBehavior_StandardLinks.TabIndex = 1
        Me.rbLinkBehavior_StandardLinks.Text = "Standard Links"
        '
        'ThemedGroupBox3
        '
        Me.ThemedGroupBox3.Controls.Add(Me.RadioButtonGroup1)
        Me.ThemedGroupBox3.Location = New System.Drawing.Point(14, 92)
        Me.ThemedGroupBox3.Name = "ThemedGroupBox3"
        Me.ThemedGroupBox3.ParentContainer = Me
        Me.ThemedGroupBox3.Size = New System.Drawing.Size(362, 83)
        Me.ThemedGroupBox3.TabIndex = 0
        Me.ThemedGroupBox3.Title = "Item Render Style"
        '
        'RadioButtonGroup1
        '
        Me.RadioButtonGroup1.BusinessObject = Me.Customers
        Me.RadioButtonGroup1.BusinessObjectEvaluated = True
        Me.RadioButtonGroup1.Controls.Add(Me.rbRenderStyle_StandardLinks)
        Me.RadioButtonGroup1.Controls.Add(Me.rbRenderStyle_Office2007)
        Me.RadioButtonGroup1.Location = New System.Drawing.Point(9, 29)
        Me.RadioButtonGroup1.Name = "RadioButtonGroup1"
        Me.RadioButtonGroup1.Size = New System.Drawing.Size(348, 43)
        Me.RadioButtonGroup1.TabIndex = 1
        Me.RadioButtonGroup1.Value = 0
        '
        'rbRenderStyle_StandardLinks
        '
        Me.rbRenderStyle_StandardLinks.AutoSize = True
        Me.rbRenderStyle_StandardLinks.Location = New System.Drawing.Point(0, 0)
        Me.rbRenderStyle_StandardLinks.MyValue = 1
        Me.rbRenderStyle_StandardLinks.MyValueInitialized = True
        Me.rbRenderStyle_StandardLinks.Name = "rbRenderStyle_StandardLinks"
        Me.rbRenderStyle_StandardLinks.ParentContainer = Me
        Me.rbRenderStyle_StandardLinks.Size = New System.Drawing.Size(96, 17)
        Me.rbRenderStyle_StandardLinks.TabIndex = 0
        Me.rbRenderStyle_StandardLinks.Text = "Standard Links"
        '
        'rbRenderStyle_Office2007
        '
        Me.rbRenderStyle_Office2007.AutoSize = True
        Me.rbRenderStyle_Office2007.Location = New System.Drawing.Point(0, 23)
        Me.rbRenderStyle_Office2007.MyValue = 2
        Me.rbRenderStyle_Office2007.MyValueInitialized = True
        Me.rbRenderStyle_Office2007.Name = "rbRenderStyle_Office2007"
        Me.rbRenderStyle_Office2007.ParentContainer = Me
        Me.rbRenderStyle_Office2007.Size = New System.Drawing.Size(145, 17)
        Me.rbRenderStyle_Office2007.TabIndex = 1
        Me.rbRenderStyle_Office2007.Text = "Office 2007 Style Buttons"
        '
        'CustomersPage
        '
        Me.CustomersPage.Controls.Add(Me.ThemedGroupBox2)
        Me.CustomersPage.Controls.Add(Me.ThemedGroupBox1)
        Me.CustomersPage.Controls.Add(Me.MaintenanceFormToolStrip1)
        Me.CustomersPage.Dock = System.Windows.Forms.DockStyle.Right
        Me.CustomersPage.Location = New System.Drawing.Point(0, 0)
        Me.CustomersPage.Name = "CustomersPage"
        Me.CustomersPage.PageDescription = "FirstPage"
        Me.CustomersPage.Size = New System.Drawing.Size(388, 292)
        Me.CustomersPage.TabIndex = 0
        '
        'ThemedGroupBox2
        '
        Me.ThemedGroupBox2.Controls.Add(Me.Label3)
        Me.ThemedGroupBox2.Controls.Add(Me.Label6)
        Me.ThemedGroupBox2.Controls.Add(Me.Textbox4)
        Me.ThemedGroupBox2.Controls.Add(Me.Textbox5)
        Me.ThemedGroupBox2.Controls.Add(Me.Label7)
        Me.ThemedGroupBox2.Controls.Add(Me.Textbox6)
        Me.ThemedGroupBox2.Location = New System.Drawing.Point(14, 165)
        Me.ThemedGroupBox2.Name = "ThemedGroupBox2"
        Me.ThemedGroupBox2.ParentContainer = Me
        Me.ThemedGroupBox2.Size = New System.Drawing.Size(358, 110)
        Me.ThemedGroupBox2.TabIndex = 10
        Me.ThemedGroupBox2.Title = "Address, City, Country"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.IgnoreManageReadOnlyState = True
        Me.Label3.Location = New System.Drawing.Point(31, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.ParentContainer = Me
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Country:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.IgnoreManageReadOnlyState = True
        Me.Label6.Location = New System.Drawing.Point(50, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.ParentContainer = Me
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "City:"
        '
        'Textbox4
        '
        Me.Textbox4.BindingEditable = True
        Me.Textbox4.BindingField = "cust_Address1"
        Me.Textbox4.BusinessObject = Me.Customers
        Me.Textbox4.BusinessObjectEvaluated = True
        Me.Textbox4.Location = New System.Drawing.Point(83, 29)
        Me.Textbox4.Name = "Textbox4"
        Me.Textbox4.Size = New System.Drawing.Size(263, 20)
        Me.Textbox4.TabIndex = 4
        '
        'Textbox5
        '
        Me.Textbox5.BindingEditable = True
        Me.Textbox5.BindingField = "cust_Country"
        Me.Textbox5.BusinessObject = Me.Customers
        Me.Textbox5.BusinessObjectEvaluated = True
        Me.Textbox5.Location = New System.Drawing.Point(83, 81)
        Me.Textbox5.Name = "Textbox5"
        Me.Textbox5.Size = New System.Drawing.Size(263, 20)
        Me.Textbox5.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.IgnoreManageReadOnlyState = True
        Me.Label7.Location = New System.Drawing.Point(29, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.ParentContainer = Me
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Address:"
        '
        'Textbox6
        '
        Me.Textbox6.BindingEditable = True
        Me.Textbox6.BindingField = "cust_City"
        Me.Textbox6.BusinessObject = Me.Customers
        Me.Textbox6.BusinessObjectEvaluated = True
        Me.Textbox6.Location = New System.Drawing.Point(83, 55)
        Me.Textbox6.Name = "Textbox6"
        Me.Textbox6.Size = New System.Drawing.Size(263, 20)
        Me.Textbox6.TabIndex = 5
        '
        'ThemedGroupBox1
        '
        Me.ThemedGroupBox1.Controls.Add(Me.Label5)
        Me.ThemedGroupBox1.Controls.Add(Me.Label4)
        Me.ThemedGroupBox1.Controls.Add(Me.Textbox1)
        Me.ThemedGroupBox1.Controls.Add(Me.Textbox3)
        Me.ThemedGroupBox1.Controls.Add(Me.Label2)
        Me.ThemedGroupBox1.Controls.Add(Me.Textbox2)
        Me.ThemedGroupBox1.Location = New System.Drawing.Point(14, 40)
        Me.ThemedGroupBox1.Name = "ThemedGroupBox1"
        Me.ThemedGroupBox1.ParentContainer = Me
        Me.ThemedGroupBox1.Size = New System.Drawing.Size(358, 110)
        Me.ThemedGroupBox1.TabIndex = 9
        Me.ThemedGroupBox1.Title = "Customer Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.IgnoreManageReadOnlyState = True
        Me.Label5.Location = New System.Drawing.Point(17, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.ParentContainer = Me
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Last Name:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.IgnoreManageReadOnlyState = True
        Me.Label4.Location = New System.Drawing.Point(6, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.ParentContainer = Me
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Middle Name:"
        '
        'Textbox1
        '
        Me.Textbox1.BindingEditable = True
        Me.Textbox1.BindingField = "cust_FirstName"
        Me.Textbox1.BusinessObject = Me.Customers
        Me.Textbox1.BusinessObjectEvaluated = True
        Me.Textbox1.Location = New System.Drawing.Point(84, 29)
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.Size = New System.Drawing.Size(263, 20)
        Me.Textbox1.TabIndex = 4
        '
        'Textbox3
        '
        Me.Textbox3.BindingEditable = True
        Me.Textbox3.BindingField = "cust_LastName"
        Me.Textbox3.BusinessObject = Me.Customers
        Me.Textbox3.BusinessObjectEvaluated = True
        Me.Textbox3.Location = New System.Drawing.Point(84, 81)
        Me.Textbox3.Name = "Textbox3"
        Me.Textbox3.Size = New System.Drawing.Size(263, 20)
        Me.Textbox3.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.IgnoreManageReadOnlyState = True
        Me.Label2.Location = New System.Drawing.Point(18, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.ParentContainer = Me
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "First Name:"
        '
        'Textbox2
        '
        Me.Textbox2.BindingEditable = True
        Me.Textbox2.BindingField = "cust_MiddleName"
        Me.Textbox2.BusinessObject = Me.Customers
        Me.Textbox2.BusinessObjectEvaluated = True
        Me.Textbox2.Location = New System.Drawing.Point(84, 55)
        Me.Textbox2.Name = "Textbox2"
        Me.Textbox2.Size = New System.Drawing.Size(263, 20)
        Me.Textbox2.TabIndex = 5
        '
        'MaintenanceFormToolStrip1
        '
        Me.MaintenanceFormToolStrip1.AllowMerge = False
        Me.MaintenanceFormToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MaintenanceFormToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceFormToolStrip1.Name = "MaintenanceFormToolStrip1"
        Me.MaintenanceFormToolStrip1.ParentContainer = Me
        Me.MaintenanceFormToolStrip1.Size = New System.Drawing.Size(388, 25)
        Me.MaintenanceFormToolStrip1.TabIndex = 3
        Me.MaintenanceFormToolStrip1.Text = "MaintenanceFormToolStrip1"
        Me.MaintenanceFormToolStrip1.UseAlternateThemeColors = True
        '
        'MyGradientFormHeader
        '
        Me.MyGradientFormHeader.DetailText = "The customers page allows entry of customer demographic information."
        Me.MyGradientFormHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.MyGradientFormHeader.HeaderImage = CType(resources.GetObject("MyGradientFormHeader.HeaderImage"), System.Drawing.Image)
        Me.MyGradientFormHeader.Location = New System.Drawing.Point(0, 0)
        Me.MyGradientFormHeader.Name = "MyGradientFormHeader"
        Me.MyGradientFormHeader.ParentContainer = Me
        Me.MyGradientFormHeader.PropertyToLocalize = "Title"
        Me.MyGradientFormHeader.Size = New System.Drawing.Size(538, 60)
        Me.MyGradientFormHeader.TabIndex = 0
        Me.MyGradientFormHeader.Title = "Themed Link Menu Sample"
        '
        'DefaultApplicationTheme1
        '
        Me.DefaultApplicationTheme1.SynchronizingObject = Me
        Me.DefaultApplicationTheme1.Theme = MicroFour.StrataFrame.UI.Windows.Forms.ApplicationThemeName.OfficeXP2003
        '
        'ThemedContextMenuStrip1
        '
        Me.ThemedContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextItem1ToolStripMenuItem, Me.ContextItem2ToolStripMenuItem})
        Me.ThemedContextMenuStrip1.Name = "ThemedContextMenuStrip1"
        Me.ThemedContextMenuStrip1.Size = New System.Drawing.Size(159, 48)
        '
        'ContextItem1ToolStripMenuItem
        '
        Me.ContextItem1ToolStripMenuItem.Name = "ContextItem1ToolStripMenuItem"
        Me.ContextItem1ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ContextItem1ToolStripMenuItem.Text = "Context Item 1"
        '
        'ContextItem2ToolStripMenuItem
        '
        Me.ContextItem2ToolStripMenuItem.Name = "ContextItem2ToolStripMenuItem"
        Me.ContextItem2ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ContextItem2ToolStripMenuItem.Text = "Context Item 2"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(538, 352)
        Me.Controls.Add(Me.PanelManager1)
        Me.Controls.Add(Me.MyThemedLinkMenu)
        Me.Controls.Add(Me.MyGradientFormHeader)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.PrimaryBusinessObject = Me.Customers
        Me.Text = "Themed Link Menu"
        Me.PanelManager1.ResumeLayout(False)
        Me.AdvancedUsage.ResumeLayout(False)
        Me.LinkMenuStyles.ResumeLayout(False)
        Me.ThemedGroupBox5.ResumeLayout(False)
        Me.RadioButtonGroup3.ResumeLayout(False)
        Me.RadioButtonGroup3.PerformLayout()
        Me.ThemedGroupBox4.ResumeLayout(False)
        Me.RadioButtonGroup2.ResumeLayout(False)
        Me.RadioButtonGroup2.PerformLayout()
        Me.ThemedGroupBox3.ResumeLayout(False)
        Me.RadioButtonGroup1.ResumeLayout(False)
        Me.RadioButtonGroup1.PerformLayout()
        Me.CustomersPage.ResumeLayout(False)
        Me.CustomersPage.PerformLayout()
        Me.ThemedGroupBox2.ResumeLayout(False)
        Me.ThemedGroupBox2.PerformLayout()
        Me.ThemedGroupBox1.ResumeLayout(False)
        Me.ThemedGroupBox1.PerformLayout()
        Me.ThemedContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyThemedLinkMenu As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenu
    Friend WithEvents PanelManager1 As MicroFour.StrataFrame.UI.Windows.Forms.PanelManager
    Friend WithEvents CustomersPage As MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
    Friend WithEvents MaintenanceFormToolStrip1 As MicroFour.StrataFrame.UI.Windows.Forms.MaintenanceFormToolStrip
    Friend WithEvents Customers As ThemedLinkMenuSample.CustomersBO
    Friend WithEvents DefaultApplicationTheme1 As MicroFour.StrataFrame.UI.Windows.Forms.DefaultApplicationTheme
    Friend WithEvents ThemedGroupBox2 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents Label3 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label6 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Textbox4 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox5 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label7 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Textbox6 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents ThemedGroupBox1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents Label5 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label4 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Textbox1 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Textbox3 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label2 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Textbox2 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents LinkMenuStyles As MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
    Friend WithEvents AdvancedUsage As MicroFour.StrataFrame.UI.Windows.Forms.PanelManagerPage
    Friend WithEvents ThemedGroupBox3 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents ThemedGroupBox4 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents RadioButtonGroup2 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
    Friend WithEvents rbLinkBehavior_ClickandStick As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents rbLinkBehavior_StandardLinks As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonGroup1 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
    Friend WithEvents rbRenderStyle_StandardLinks As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents rbRenderStyle_Office2007 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents ThemedGroupBox5 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents RadioButtonGroup3 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
    Friend WithEvents rbThemeSupport_None As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents rbThemeSupport_ColorsOnly As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents rbThemeSupport_Full As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Private WithEvents MyGradientFormHeader As MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader
    Friend WithEvents ChildThemedLinkMenu As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenu
    Friend WithEvents btnHideShowItems As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents ThemedContextMenuStrip1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedContextMenuStrip
    Friend WithEvents ContextItem1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextItem2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEditLinkMenuStyles As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents btnEditCustomers As MicroFour.StrataFrame.UI.Windows.Forms.Button

End Class
