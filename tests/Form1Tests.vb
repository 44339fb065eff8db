''' <summary>
''' Each job of Form1, through Form1 as the program creates it, against the seeded Customers
''' table (db/setup.sh). Tests that change customers put the seed back.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Show creates the window and raises Load; the single DoEvents then runs the messages that
    ''' showing it queued, such as painting, so the controls are laid out and drawn before a test
    ''' reads them.
    ''' </summary>
    Private Shared Function ShowForm() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Form1 keeps its page titles in the private field _PageTitles, so the list is read through
    ''' reflection. A renamed field makes GetField return Nothing, and the call then fails with a
    ''' NullReferenceException. An index past the end of the list throws.
    ''' </summary>
    Private Shared Function PageTitle(ByVal form As Form1, ByVal index As Integer) As String
        Return CType(GetType(Form1).GetField("_PageTitles", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), List(Of String))(index)
    End Function

    ''' <summary>
    ''' Single throws unless exactly one GradientFormHeader is a direct child of the form. A header
    ''' nested inside a panel would not be found.
    ''' </summary>
    Private Shared Function Header(ByVal form As Form1) As GradientFormHeader
        Return form.Controls.OfType(Of GradientFormHeader)().Single()
    End Function

    ''' <summary>Sends the menu a mouse event (OnMouseClick, OnMouseMove) at the middle of the item.</summary>
    Private Shared Sub Mouse(ByVal menu As ThemedLinkMenu, ByVal item As ThemedLinkMenuItem, Optional ByVal name As String = "OnMouseClick")
        ' Refresh repaints at once, and the menu's OnPaint calls LayoutItems, which sets each
        ' item's Bounds. The centre below is therefore taken from the current layout, even just
        ' after items were shown or hidden.
        menu.Refresh()
        ' For example, with a menu 200 pixels wide, the first top-level item has Bounds (4, 4,
        ' 192, 24), so the centre is (4 + 96, 4 + 12) = (100, 16).
        Dim center As Point = item.Bounds.Location + New Size(item.Bounds.Width \ 2, item.Bounds.Height \ 2)
        ' OnMouseClick and OnMouseMove are protected, so they are invoked through reflection, with
        ' a single left click at the centre. An exception inside the handler arrives wrapped in a
        ' TargetInvocationException.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(menu, {New MouseEventArgs(MouseButtons.Left, 1, center.X, center.Y, 0)})
        ' Lets what the mouse event caused, such as repaints and page changes, run before the next
        ' assertion.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' PerformClick raises the item's Click, which makes the toolstrip run the action named by the
    ''' item's text. Single throws if no item, or more than one item, has that text.
    ''' </summary>
    Private Shared Sub Toolbar(ByVal form As Form1, ByVal action As String)
        form.MaintenanceFormToolStrip1.Items.Cast(Of ToolStripItem)().Single(Function(item) item.Text = action).PerformClick()
    End Sub

    ''' <summary>
    ''' DrawToBitmap renders the control at its full size even when it is covered on screen. The
    ''' caller owns the bitmap and must dispose it.
    ''' </summary>
    Private Shared Function Picture(ByVal control As Control) As Bitmap
        Dim bitmap As New Bitmap(control.Width, control.Height)
        control.DrawToBitmap(bitmap, New Rectangle(Point.Empty, control.Size))
        Return bitmap
    End Function

    ''' <summary>
    ''' Turns the rendering into a string, so that two drawings can be compared with Equal, NotEqual
    ''' or Distinct.
    ''' </summary>
    Private Shared Function Pixels(ByVal control As Control) As String
        Using bitmap As Bitmap = Picture(control), stream As New IO.MemoryStream()
            bitmap.Save(stream, Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(stream.ToArray())
        End Using
    End Function

    ''' <summary>Runs the action and returns the text of the message window it opened, closing it; Nothing if none opened.</summary>
    Private Shared Function MessageShownBy(ByVal action As Action) As String
        ' ShowMessage shows its window with ShowDialog, which blocks action() until the window
        ' closes. The WinForms Timer ticks on the UI thread inside that dialog's message loop, so
        ' the handler can find the window, read it and close it, which lets action() return.
        Dim shown As String = Nothing
        Using timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' If no message window is open, the tick does nothing. This
                                       ' happens when a tick comes during a DoEvents of an action
                                       ' that opened no window.
                                       Dim message As Form = Application.OpenForms.OfType(Of MicroFour.StrataFrame.Messaging.MessageForm)().FirstOrDefault()
                                       If message Is Nothing Then Return
                                       ' Controls(0) is the label, because ShowMessage adds the
                                       ' message label before the OK button.
                                       shown = message.Controls(0).Text
                                       message.Close()
                                   End Sub
            timer.Start()
            action()
        End Using
        ' Stays Nothing when no message window was open during any tick.
        Return shown
    End Function

    ''' <summary>
    ''' Uses a connection of its own, apart from the form's business object, so it only sees what
    ''' Save has written to the database. The parameter is always added, as an empty string when no
    ''' value is given. ExecuteScalar returns the first column of the first row, or Nothing when
    ''' there are no rows.
    ''' </summary>
    Private Shared Function Query(ByVal sql As String, Optional ByVal value As String = Nothing) As Object
        Using connection As New NpgsqlConnection(Global.ThemedLinkMenuSample.My.MySettings.Default.ConnectionString), command As New NpgsqlCommand(sql, connection)
            command.Parameters.AddWithValue("value", If(value, ""))
            connection.Open()
            Return command.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub Start_ShowsCustomersPageWithFirstCustomer()
        Using form As Form1 = ShowForm()
            Assert.Equal("Themed Link Menu", form.Text)
            Assert.Equal("Themed Link Menu Sample", Header(form).Title)
            Assert.Equal(PageTitle(form, 0), Header(form).DetailText)
            Assert.NotNull(Header(form).HeaderImage)
            Assert.Equal({"Customers", "Link Menu Styles", "Advanced Usage"}, form.MyThemedLinkMenu.ItemCollection.Select(Function(item) item.Title))
            Assert.True(form.CustomersPage.Visible)
            ' Or on Booleans evaluates both sides, so the assertion fails if either page is
            ' visible.
            Assert.False(form.LinkMenuStyles.Visible Or form.AdvancedUsage.Visible)
            Assert.Equal("John", form.Textbox1.Text)
            Assert.Equal("Springfield", form.Textbox6.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Start_LeavesStyleChoicesUnchecked()
        Using form As Form1 = ShowForm()
            ' A group's Value is 0 when none of its buttons is checked, and the test expects the
            ' three values to add up to 0.
            Assert.Equal(0, form.RadioButtonGroup1.Value + form.RadioButtonGroup2.Value + form.RadioButtonGroup3.Value)
            Assert.Equal(LinkMenuItemRenderStyle.Office2007Button, form.MyThemedLinkMenu.ItemRenderStyle)
            ' Setting Value checks only the button whose MyValue is 2 and unchecks the rest of the
            ' group. The test expects this to be the ColorsOnly choice, and the menu's
            ' ThemeSupport to follow it.
            form.RadioButtonGroup3.Value = 2
            Assert.True(form.rbThemeSupport_ColorsOnly.Checked)
            Assert.Equal(ApplicationThemeSupport.ColorsOnly, form.MyThemedLinkMenu.ThemeSupport)
        End Using
    End Sub

    <Fact>
    Public Sub Toolbar_MovesBetweenCustomers()
        Using form As Form1 = ShowForm()
            Toolbar(form, "Next")
            Assert.Equal("Maria", form.Textbox1.Text)
            Assert.Equal("Spain", form.Textbox5.Text)
            Toolbar(form, "Last")
            Assert.Equal("Amelie", form.Textbox1.Text)
            ' MoveTo clamps the index to RowCount - 1. Next on the last of n rows asks for index n
            ' and stays on n - 1, so Amelie is still shown.
            Toolbar(form, "Next")
            Assert.Equal("Amelie", form.Textbox1.Text)
            Toolbar(form, "Previous")
            Assert.Equal("Yuki", form.Textbox1.Text)
            Toolbar(form, "First")
            Assert.Equal("John", form.Textbox1.Text)
            Assert.False(form.Customers.IsDirty)
        End Using
    End Sub

    <Fact>
    Public Sub Toolbar_SavesChangedAndNewCustomersAndUndoes()
        Try
            Using form As Form1 = ShowForm()
                ' Typing writes the text through the Textbox's OnTextChanged into the current row.
                ' That leaves a change in the table, so IsDirty becomes true.
                form.Textbox1.Text = "Johnny"
                Assert.True(form.Customers.IsDirty)
                Toolbar(form, "Save")
                Assert.False(form.Customers.IsDirty)
                Toolbar(form, "New")
                Assert.Equal("", form.Textbox1.Text)
                form.Textbox1.Text = "Newton"
                ' This Save inserts the new row. The INSERT's RETURNING reads the new key back
                ' into the row, so the next Save updates that row instead of failing or inserting
                ' it again.
                Toolbar(form, "Save")
                form.Textbox4.Text = "1 New Street"
                Toolbar(form, "Save")
                form.Textbox1.Text = "Unsaved"
                ' Undo rejects every change made since the last Save, which brings back the saved
                ' name, Newton.
                Toolbar(form, "Undo")
                Assert.Equal("Newton", form.Textbox1.Text)
                Toolbar(form, "New")
                ' RejectChanges removes the added, unsaved row. The current index n then points
                ' past the last row, and MoveTo clamps it to n - 1, which is Newton again.
                Toolbar(form, "Undo")
                Assert.Equal("Newton", form.Textbox1.Text)
                Assert.False(form.Customers.IsDirty)
                ' The customers are not dirty here, so the menu is expected to leave the Customers
                ' page.
                Mouse(form.MyThemedLinkMenu, form.MyThemedLinkMenu.ItemCollection(1))
                Assert.Equal(1, form.PanelManager1.CurrentPageIndex)
            End Using
            ' Read after the form is disposed, so this checks what reached the database, not what
            ' the table in memory holds.
            Assert.Equal("1 New Street", Query("SELECT cust_address1 FROM customers WHERE cust_firstname = @value", "Newton"))
            Using form As Form1 = ShowForm()
                ' A new form reads the rows again; the first customer shows the saved name, not
                ' the seed's.
                Assert.Equal("Johnny", form.Textbox1.Text)
            End Using
        Finally
            Query("UPDATE customers SET cust_firstname = 'John' WHERE cust_pk = 1")
            Query("DELETE FROM customers WHERE cust_firstname = @value", "Newton")
        End Try
    End Sub

    <Fact>
    Public Sub LinkMenu_OpensPageAndSetsHeader()
        Using form As Form1 = ShowForm()
            Mouse(form.MyThemedLinkMenu, form.MyThemedLinkMenu.ItemCollection(1))
            Assert.Equal(1, form.PanelManager1.CurrentPageIndex)
            Assert.True(form.LinkMenuStyles.Visible)
            Assert.False(form.CustomersPage.Visible)
            Assert.Equal(PageTitle(form, 1), Header(form).DetailText)
        End Using
    End Sub

    <Fact>
    Public Sub LinkMenu_KeepsUnsavedCustomersPage()
        Using form As Form1 = ShowForm()
            ' The edit leaves the customers dirty. The menu click is expected to show the message
            ' and keep page 0. After Undo restores the seeded value, the same click opens page 2
            ' with no message.
            form.Textbox3.Text = "Changed"
            Assert.Equal("Changes must be saved before leaving the Customers page.",
                         MessageShownBy(Sub() Mouse(form.MyThemedLinkMenu, form.MyThemedLinkMenu.ItemCollection(2))))
            Assert.Equal(0, form.PanelManager1.CurrentPageIndex)
            Assert.True(form.CustomersPage.Visible)
            Toolbar(form, "Undo")
            Assert.Equal("Public", form.Textbox3.Text)
            Assert.Null(MessageShownBy(Sub() Mouse(form.MyThemedLinkMenu, form.MyThemedLinkMenu.ItemCollection(2))))
            Assert.Equal(2, form.PanelManager1.CurrentPageIndex)
        End Using
    End Sub

    <Fact>
    Public Sub LinkMenu_SubLinksBecomeActiveAndKeepPage()
        Using form As Form1 = ShowForm()
            Dim styles As ThemedLinkMenuItem = form.MyThemedLinkMenu.ItemCollection(1)
            Dim sub1 As ThemedLinkMenuItem = styles.SubLinks(0), test As ThemedLinkMenuItem = sub1.SubLinks(0)
            ' A mouse click does not set the menu's HotItem; only OnMouseMove does. State
            ' therefore reports Active rather than Hot for the clicked item.
            Mouse(form.MyThemedLinkMenu, sub1)
            Assert.Equal(LinkMenuItemState.Active, sub1.State)
            Mouse(form.MyThemedLinkMenu, test)
            Assert.Equal(LinkMenuItemState.Active, test.State)
            ' The menu has a single ActiveItem, so making the nested link active returns its
            ' parent sub link to Normal.
            Assert.Equal(LinkMenuItemState.Normal, sub1.State)
            ' Each level is laid out 14 pixels further right than the level above it.
            Assert.True(styles.Bounds.Left < sub1.Bounds.Left AndAlso sub1.Bounds.Left < test.Bounds.Left)
            ' Top-level rows step down 26 pixels and sub-link rows 20, and each item's Bounds is 2
            ' pixels shorter than its step. For example, an item at top 4 with height 24 ends at
            ' 28, and its first sub link starts at 30.
            Assert.True(styles.Bounds.Bottom <= sub1.Bounds.Top AndAlso sub1.Bounds.Bottom <= test.Bounds.Top AndAlso test.Bounds.Bottom <= styles.SubLinks(1).Bounds.Top)
            Assert.Equal(0, form.PanelManager1.CurrentPageIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Buttons_OpenTheirPages()
        Using form As Form1 = ShowForm()
            Mouse(form.MyThemedLinkMenu, form.MyThemedLinkMenu.ItemCollection(2))
            ' The menu was left on Advanced Usage. The button is expected to open page 1, update
            ' the header, and make menu item 1 Active.
            form.btnEditLinkMenuStyles.PerformClick()
            Assert.Equal(1, form.PanelManager1.CurrentPageIndex)
            Assert.Equal(PageTitle(form, 1), Header(form).DetailText)
            Assert.Equal(LinkMenuItemState.Active, form.MyThemedLinkMenu.ItemCollection(1).State)
            ' Makes item 2 active as a click would, so that the next button has to move the active
            ' item back to 0.
            form.MyThemedLinkMenu.SetActiveItem(2)
            form.btnEditCustomers.PerformClick()
            Assert.Equal(0, form.PanelManager1.CurrentPageIndex)
            Assert.Equal(PageTitle(form, 0), Header(form).DetailText)
            Assert.Equal(LinkMenuItemState.Active, form.MyThemedLinkMenu.ItemCollection(0).State)
        End Using
    End Sub

    ''' <summary>On Link Menu Styles, clicks each choice in turn: each sets its value on the main menu and draws it differently.</summary>
    Private Shared Sub AssertChoicesRestyleMenu(ByVal form As Form1, ByVal read As Func(Of ThemedLinkMenu, Object), ByVal expected As Object(), ByVal ParamArray choices As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton())
        Mouse(form.MyThemedLinkMenu, form.MyThemedLinkMenu.ItemCollection(1))
        Dim pictures As New List(Of String)()
        For index As Integer = 0 To choices.Length - 1
            choices(index).PerformClick()
            Assert.Equal(expected(index), read(form.MyThemedLinkMenu))
            pictures.Add(Pixels(form.MyThemedLinkMenu))
        Next
        Assert.Equal(choices.Length, pictures.Distinct().Count())
    End Sub

    <Fact>
    Public Sub RenderStyle_RestylesMenu()
        Using form As Form1 = ShowForm()
            AssertChoicesRestyleMenu(form, Function(menu) menu.ItemRenderStyle, {LinkMenuItemRenderStyle.StandardLinks, LinkMenuItemRenderStyle.Office2007Button},
                                     form.rbRenderStyle_StandardLinks, form.rbRenderStyle_Office2007)
        End Using
    End Sub

    <Fact>
    Public Sub LinkBehavior_RestylesClickedItem()
        Using form As Form1 = ShowForm()
            ' The helper has already clicked item 1, so it is the menu's ActiveItem. State reports
            ' Active only under ClickandStick; under StandardLinks the same item reads Normal.
            AssertChoicesRestyleMenu(form, Function(menu) menu.ItemCollection(1).State, {LinkMenuItemState.Normal, LinkMenuItemState.Active},
                                     form.rbLinkBehavior_StandardLinks, form.rbLinkBehavior_ClickandStick)
        End Using
    End Sub

    <Fact>
    Public Sub ThemeSupport_RestylesMenu()
        Using form As Form1 = ShowForm()
            AssertChoicesRestyleMenu(form, Function(menu) menu.ThemeSupport, {ApplicationThemeSupport.None, ApplicationThemeSupport.ColorsOnly, ApplicationThemeSupport.Full},
                                     form.rbThemeSupport_None, form.rbThemeSupport_ColorsOnly, form.rbThemeSupport_Full)
        End Using
    End Sub

    <Fact>
    Public Sub ChildMenu_ShowsContextMenuForGlyphItem()
        Using form As Form1 = ShowForm()
            Mouse(form.MyThemedLinkMenu, form.MyThemedLinkMenu.ItemCollection(2))
            Dim contextItem As ThemedLinkMenuItem = form.ChildThemedLinkMenu.ItemCollection(0)
            ' Clicking the other item must not open the context menu; only the item with the glyph
            ' does.
            Mouse(form.ChildThemedLinkMenu, form.ChildThemedLinkMenu.ItemCollection(1))
            Assert.False(form.ThemedContextMenuStrip1.Visible)
            Mouse(form.ChildThemedLinkMenu, contextItem)
            Assert.True(form.ThemedContextMenuStrip1.Visible)
            ' The strip is expected to open at the menu's right edge, level with the top of the
            ' clicked item, in screen coordinates.
            Assert.Equal(form.ChildThemedLinkMenu.PointToScreen(New Point(form.ChildThemedLinkMenu.Width, contextItem.Bounds.Top)), form.ThemedContextMenuStrip1.Location)
            ' Closed here so that the strip does not stay open after the form is disposed.
            form.ThemedContextMenuStrip1.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ChildMenu_DrawsCustomBackgroundWhileHot()
        Using form As Form1 = ShowForm()
            Mouse(form.MyThemedLinkMenu, form.MyThemedLinkMenu.ItemCollection(2))
            Dim custom As ThemedLinkMenuItem = form.ChildThemedLinkMenu.ItemCollection(1)
            ' Takes a fresh picture on each call and disposes it. The sample pixel lies one pixel
            ' inside the item's Bounds, where the item's background is drawn.
            Dim isGreen As Func(Of Boolean) = Function()
                                                  Using bitmap As Bitmap = Picture(form.ChildThemedLinkMenu)
                                                      Return bitmap.GetPixel(custom.Bounds.Left + 1, custom.Bounds.Top + 1).ToArgb() = Color.LightGreen.ToArgb()
                                                  End Using
                                              End Function
            ' OnMouseMove makes the item hot and repaints the menu, so the custom background is
            ' expected while the mouse is over it. Moving to the other item makes it Normal again.
            Mouse(form.ChildThemedLinkMenu, custom, "OnMouseMove")
            Assert.True(isGreen())
            Mouse(form.ChildThemedLinkMenu, form.ChildThemedLinkMenu.ItemCollection(0), "OnMouseMove")
            Assert.False(isGreen())
        End Using
    End Sub

    <Fact>
    Public Sub HideShowItems_TogglesChildMenuItems()
        Using form As Form1 = ShowForm()
            Mouse(form.MyThemedLinkMenu, form.MyThemedLinkMenu.ItemCollection(2))
            Dim items As List(Of ThemedLinkMenuItem) = form.ChildThemedLinkMenu.ItemCollection
            Dim shown As String = Pixels(form.ChildThemedLinkMenu)
            form.btnHideShowItems.PerformClick()
            ' Or evaluates both sides, so both items must be hidden.
            Assert.False(items(0).Visible Or items(1).Visible)
            Dim noItems As String = Pixels(form.ChildThemedLinkMenu)
            form.ChildThemedLinkMenu.ShowNoItemsText = False
            ' With no visible items, the "no items" text is drawn only while ShowNoItemsText is
            ' true. A different picture after turning it off shows that the text was drawn.
            Assert.NotEqual(noItems, Pixels(form.ChildThemedLinkMenu))
            form.btnHideShowItems.PerformClick()
            Assert.True(items(0).Visible And items(1).Visible)
            ' The no-items text is drawn only when no item is shown. Once the items are visible
            ' again, ShowNoItemsText being false does not change the picture, so it must match the
            ' first one.
            Assert.Equal(shown, Pixels(form.ChildThemedLinkMenu))
        End Using
    End Sub

End Class
