Imports MicroFour.StrataFrame.UI.Windows.Forms
Imports MicroFour.StrataFrame.Messaging

Public Class Form1

#Region " Constructors "

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Customers is created inside InitializeComponent, so it can only be filled after that
        ' call.
        Customers.FillTop100()
        ' This replaces the designer's DetailText with the entry for the starting page, so the
        ' header matches whichever page PanelManager1 opens on.
        MyGradientFormHeader.DetailText = _PageTitles(PanelManager1.CurrentPageIndex)

    End Sub

#End Region

#Region " Instance Members "

    ''' <summary>
    ''' Entries are looked up by PanelManager1.CurrentPageIndex, so their order must match
    ''' PageCollection: CustomersPage, LinkMenuStyles, AdvancedUsage. A page without a matching
    ''' entry throws when it becomes current.
    ''' </summary>
    Private _PageTitles As List(Of String) = New List(Of String) (New String() _
        {"The customers page allows review and entry of customer demographic information.", _
         "The product page allows review and entry of product information and pricing.", _
         "The statistics page provides sales and purchasing statistics broken down by product or customer."})

#End Region

#Region " Event Handlers "

    Private Sub MyThemedLinkMenu_ItemClicking(ByVal sender As Object, ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuClickingEventArgs) Handles MyThemedLinkMenu.ItemClicking

        ' The page is matched by its Name string, so renaming CustomersPage in the designer
        ' silently turns this guard off.
        If PanelManager1.PageCollection(PanelManager1.CurrentPageIndex).Name = "CustomersPage" Then
            'Make sure that any unsaved changes on the Customers page are saved before moving away from the page.
            If Customers.IsDirty Then
                MessageForm.ShowMessage("Changes must be saved before leaving the Customers page.")
                ' Cancelling the click keeps the user on the Customers page until the business
                ' object is no longer dirty.
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub MyThemedLinkMenu_ActiveItemChanged(ByVal sender As Object, ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuClickEventArgs) Handles MyThemedLinkMenu.ActiveItemChanged

        'The ActiveItemChanged event is raised whenever a new link is clicked and becomes
        'the active item in the ThemedLinkMenu.  We will use this event to consolidate code
        'that is common to all links.  It is not necessary to handle the ActiveItemChanged
        'event to work with ThemedLinkMenu or its collection of ThemedLinkMenuItem objects.
        'It is shown here for demonstration purposes, only.

        'In this application, whenever an item is changed due to being clicked (or programattically
        'via the SetActiveItem method), update the page description to reflect the new active page.
        MyGradientFormHeader.DetailText = _PageTitles(PanelManager1.CurrentPageIndex)

    End Sub

    Private Sub ChildThemedLinkMenu_OwnerDrawItemBackground(ByVal sender As Object, ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuOwnerDrawEventArgs) Handles ChildThemedLinkMenu.OwnerDrawItemBackground

        'The Key property of a ThemedLinkMenuItem may be set programattically.  In the
        'designer, its value may only be set once, when the item is first created.  At runtime,
        'however, the Key property may be modified by the application developer.
        If e.Item.Key = "CustomBackground" And e.Item.State = LinkMenuItemState.Hot Then
            e.Graphics.FillRectangle(Brushes.LightGreen, e.Item.Bounds)
            e.Handled = True
        End If

    End Sub

    Private Sub ChildThemedLinkMenu_ItemClicked(ByVal sender As Object, ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.ThemedLinkMenuClickEventArgs) Handles ChildThemedLinkMenu.ItemClicked

        'Handle the ItemClicked event to show a ContextMenuStrip when an item is clicked
        'that has a glyph to identify it as a node.
        If e.Item.RightGlyph <> ThemedLinkMenuGlyph.None Then
            ' The strip opens at the right edge of ChildThemedLinkMenu, level with the top of the
            ' clicked item.
            ThemedContextMenuStrip1.Show(ChildThemedLinkMenu, ChildThemedLinkMenu.Width, e.Item.Bounds.Top)
        End If

    End Sub

    Private Sub btnHideShowItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideShowItems.Click

        'If the first item is not visible, set visible to true for both items.
        'otherwise, set visible to false for both items.
        If ChildThemedLinkMenu.ItemCollection(0).Visible Then
            'Hide the items.
            ChildThemedLinkMenu.ItemCollection(0).Visible = False
            ' The two items are always shown or hidden together, so item 0 alone tells which way
            ' to toggle. This needs at least two entries in the collection.
            ChildThemedLinkMenu.ItemCollection(1).Visible = False
        Else
            'Show the items.
            ChildThemedLinkMenu.ItemCollection(0).Visible = True
            ChildThemedLinkMenu.ItemCollection(1).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Index 0 is the "Customers" entry of MyThemedLinkMenu. Reordering the menu's items changes
    ''' which page this opens.
    ''' </summary>
    Private Sub btnEditCustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCustomers.Click

        'Set the active item to the Edit Customers item.
        MyThemedLinkMenu.SetActiveItem(0)

    End Sub

    ''' <summary>
    ''' Index 1 is the "Link Menu Styles" entry. Its sub links are not counted in this index.
    ''' </summary>
    Private Sub btnEditLinkMenuStyles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditLinkMenuStyles.Click

        'Set the active item to the Edit Link Menu Style item.
        MyThemedLinkMenu.SetActiveItem(1)

    End Sub

    Private Sub rbRenderStyle_StandardLinks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRenderStyle_StandardLinks.CheckedChanged

        'The ItemRenderStyle property of the ThemedLinkMenu determines the default rendering
        'style for its collection of ThemedLinkMenuItem objects.
        MyThemedLinkMenu.ItemRenderStyle = LinkMenuItemRenderStyle.StandardLinks

    End Sub

    Private Sub rbRenderStyle_Office2007_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRenderStyle_Office2007.CheckedChanged

        'The ItemRenderStyle property of the ThemedLinkMenu determines the default rendering
        'style for its collection of ThemedLinkMenuItem objects.
        MyThemedLinkMenu.ItemRenderStyle = LinkMenuItemRenderStyle.Office2007Button

    End Sub

    Private Sub rbLinkBehavior_ClickandStick_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLinkBehavior_ClickandStick.CheckedChanged

        'The LinkItemBehavior of the ThemedLinkMenu determines whether links are clicked
        'and the resulting page stays active or if links respond like standard links and
        'after clicking, revert to the hot state.
        MyThemedLinkMenu.LinkItemBehavior = LinkMenuItemBehavior.ClickandStick

    End Sub

    Private Sub rbLinkBehavior_StandardLinks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLinkBehavior_StandardLinks.CheckedChanged

        'The LinkItemBehavior of the ThemedLinkMenu determines whether links are clicked
        'and the resulting page stays active or if links respond like standard links and
        'after clicking, revert to the hot state.
        MyThemedLinkMenu.LinkItemBehavior = LinkMenuItemBehavior.StandardLinks

    End Sub

    Private Sub rbThemeSupport_None_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbThemeSupport_None.CheckedChanged

        'The ThemeSupport property of the ThemedLinkMenu determines whether or not the
        'control uses application theme settings and how much control you have over
        'rendering and colors.
        MyThemedLinkMenu.ThemeSupport = ApplicationThemeSupport.None

    End Sub

    Private Sub rbThemeSupport_ColorsOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbThemeSupport_ColorsOnly.CheckedChanged

        'The ThemeSupport property of the ThemedLinkMenu determines whether or not the
        'control uses application theme settings and how much control you have over
        'rendering and colors.
        MyThemedLinkMenu.ThemeSupport = ApplicationThemeSupport.ColorsOnly

    End Sub

    Private Sub rbThemeSupport_Full_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbThemeSupport_Full.CheckedChanged

        'The ThemeSupport property of the ThemedLinkMenu determines whether or not the
        'control uses application theme settings and how much control you have over
        'rendering and colors.
        MyThemedLinkMenu.ThemeSupport = ApplicationThemeSupport.Full

    End Sub

#End Region

End Class
