''' <summary>Jobs 1, 2, 3 and 6: the menu's items edited in the dialog and in the host's tab.</summary>
Public Class MenuEditorTests
    Inherits PluginTest

    <Test>
    Public Sub ModifyDialog_OkCommitsTheEditsAndCancelLeavesTheMenuAsItWas()
        Dim m As CLMMenuSystem = NewMenu()
        ' Declared As Object, so ModifyDialog is called late-bound on the COM object CreateObject
        ' makes from the ProgID.
        Dim plugin As Object = CreateObject("LMWebCreatorMenuSystemRes9.NETComClass")

        ' The handler is set up before ModifyDialog because the dialog opens inside that call; its
        ' return value tells OK from Cancel.
        WhenShown(Of FormMenuSystem2)(
            Sub(f)
                SelectNode(f.UcItemEditor1, "Home")
                f.txtCaption.Text = "Start"
                f.ButOk.PerformClick()
            End Sub)
        Assert.IsTrue(plugin.ModifyDialog(m, "en-US"))
        Assert.AreEqual("Start", m.Items(0).caption)
        ' The item's branch parameter is unchanged after OK, so only the caption was rewritten.
        Assert.AreEqual("#ANCHOR_top", m.Items(0).branch.Parameter)

        WhenShown(Of FormMenuSystem2)(
            Sub(f)
                SelectNode(f.UcItemEditor1, "Start")
                f.txtCaption.Text = "Other"
                ' Selecting the root placeholder would add an item; after Cancel the menu still
                ' has 3 items and the caption Start, so neither edit is kept.
                SelectNode(f.UcItemEditor1, "<Add an item>", "")
                f.ButCancel.PerformClick()
            End Sub)
        ' cht-TW is accepted and the UI culture ends as zh-TW, so the code given is not used as
        ' the culture name unchanged.
        Assert.IsFalse(plugin.ModifyDialog(m, "cht-TW"))
        Assert.AreEqual("zh-TW", Threading.Thread.CurrentThread.CurrentUICulture.Name)
        Assert.AreEqual(3, m.Items.Count)
        Assert.AreEqual("Start", m.Items(0).caption)
    End Sub

    <Test>
    Public Sub ALanguageWithoutItsRegionIsRefused()
        ' A code without a region part, such as en, makes the constructor throw, so the argument
        ' needs the en-US form.
        Assert.Throws(Of IndexOutOfRangeException)(
            Sub()
                Dim f As New FormMenuSystem2(NewMenu(), "en")
            End Sub)
    End Sub

    <Test>
    Public Sub EnterInTheCaptionRenamesTheItemAndTheLinkDialogChangesItsLink()
        Dim m As CLMMenuSystem = NewMenu()
        Dim f As New FormMenuSystem2(m, "en-US")
        f.Show()
        ' The edit panel stays disabled until an item is selected.
        Assert.IsFalse(f.Panel7.Enabled)
        SelectNode(f.UcItemEditor1, "Books", "Products")
        Assert.IsTrue(f.Panel7.Enabled)
        Assert.AreEqual("Books", f.txtCaption.Text)
        f.txtCaption.Text = "Novels"
        ' Enter commits the caption to the tree, and the new name is found still under Products.
        PressKey(f.txtCaption, Keys.Enter)
        Assert.IsNotNull(FindNode(f.UcItemEditor1.tvItems.Nodes, "Novels", "Products"))

        ' Set up before butLink, which opens the link dialog; the handler fills the link and
        ' confirms it.
        WhenShown(Of LMWebCreatorKernelRes9.FormBranch)(
            Sub(b)
                b.txtLinkTo.Text = "http://example.org/novels"
                b.ButOK.PerformClick()
            End Sub)
        f.butLink.PerformClick()
        Assert.AreEqual("http://example.org/novels", f.txtLink.Text)
        ' Until OK the new link lives only in the form, and the menu item still points to
        ' books.pag.
        Assert.AreEqual("books.pag", m.Items(1).SubItems(0).branch.LinkTo, "nothing reaches the menu before OK")

        f.ButOk.PerformClick()
        Assert.AreEqual("Novels", m.Items(1).SubItems(0).caption)
        Assert.AreEqual("http://example.org/novels", m.Items(1).SubItems(0).branch.LinkTo)
    End Sub

    <Test>
    Public Sub TheLinkFieldFollowsRefreshLinksRules()
        ' Built directly from a kernel and filled only with the cases below.
        Dim m As New CLMMenuSystem(NewKernel())
        ' Each key is the link text expected for its item: mailto and http links and any other
        ' text, short or empty, shown as stored, a page with its anchor parameter appended, and a
        ' gadget shown after GADGET : once its GadgetID is set.
        Dim cases As New Dictionary(Of String, CLMMenuItem) From {
            {"mailto:a@b.org", Item("Mail", "mailto:a@b.org", "")},
            {"http://example.org/x", Item("Url", "http://example.org/x", "")},
            {"GADGET : Weather", Item("Gadget", "GADGET", "")},
            {"page.pag#ANCHOR_top", Item("Anchor", "page.pag", "#ANCHOR_top")},
            {"other.txt", Item("Raw", "other.txt", "")},
            {"a.b", Item("Short", "a.b", "")},
            {"ab", Item("Tiny", "ab", "")},
            {"", Item("Empty", "", "")}}
        cases("GADGET : Weather").branch.GadgetID = 7
        m.Items.AddRange(cases.Values)
        Dim dialog As New FormMenuSystem2(m, "en-US")
        dialog.Show()
        ' The dialog and the host's tab must both follow the same rules, so their controls are
        ' found by name rather than by type.
        For Each form As Control In {dialog, ShowTab(m)}
            Dim editor As UCItemEditor = CType(form.Controls.Find("UcItemEditor1", True)(0), UCItemEditor)
            Dim txtLink As Control = form.Controls.Find("txtLink", True)(0)
            For Each expected As String In cases.Keys
                SelectNode(editor, cases(expected).caption)
                Assert.AreEqual(expected, txtLink.Text, form.GetType().Name & ": " & cases(expected).caption)
            Next
        Next
    End Sub

    <Test>
    Public Sub TheTabAddsAndDeletesItemsAtOnceAndTellsTheHost()
        Dim k As CLMKernel = NewKernel()
        Dim m As CLMMenuSystem = NewMenu(k)
        Dim tab As TabMenuSystem = ShowTab(m)

        ' Selecting the placeholder under Products adds an item at once: SubItems grows from 1 to
        ' 2, and the node shows the empty-caption text.
        SelectNode(tab.UcItemEditor1, "<Add an item>", "Products")
        Assert.AreEqual(2, m.Items(1).SubItems.Count)
        Assert.IsNotNull(FindNode(tab.UcItemEditor1.tvItems.Nodes, Strings.GetString("RES_EMPTY_CAPTION"), "Products"))
        ' k.Calls records host notifications as name:object, so this checks the size change was
        ' reported.
        Assert.Contains("ReflectSizeChange:MenuSystem1", k.Calls)
        tab.txtCaption.Text = "Games"
        ' On the tab, leaving the field is enough to store the caption in the menu.
        LeaveField(tab.txtCaption)
        Assert.AreEqual("Games", m.Items(1).SubItems(1).caption)

        ' The root placeholder adds a fourth top-level item.
        SelectNode(tab.UcItemEditor1, "<Add an item>", "")
        Assert.AreEqual(4, m.Items.Count)

        k.Calls.Clear()
        SelectNode(tab.UcItemEditor1, "Products")
        ' Answering No to the confirmation keeps Products and its two subitems.
        AnswerMessageBox(DialogResult.No)
        PressKey(tab.UcItemEditor1.tvItems, Keys.Delete)
        Assert.AreEqual(4, m.Items.Count)

        Dim said As New List(Of String)
        k.Calls.Clear()
        AnswerMessageBox(DialogResult.Yes, said)
        PressKey(tab.UcItemEditor1.tvItems, Keys.Delete)
        ' A confirmed delete gives exactly one undo push followed by one size change, in that
        ' order.
        Assert.AreEqual({"PushUndoModifyObject:MenuSystem1", "ReflectSizeChange:MenuSystem1"}, k.Calls.ToArray(), "one undo step a deletion")
        StringAssert.Contains(Strings.GetString("RES_DELETE_ITEMS_CONFIRM"), said(0))
        ' Products goes with its subitems Books and Games, and the empty top item added earlier
        ' stays last.
        Assert.AreEqual({"Home", "Contact", ""}, m.Items.Select(Function(i) i.caption).ToArray())
        Assert.IsNull(FindNode(tab.UcItemEditor1.tvItems.Nodes, "Games", Nothing))
        ' After the delete, the editor's current item is cleared and the edit panel disabled.
        Assert.IsNull(tab.UcItemEditor1.mis_edit)
        Assert.IsFalse(tab.Panel7.Enabled)
        Assert.Contains("PushUndoModifyObject:MenuSystem1", k.Calls)
        Assert.Contains("ReflectSizeChange:MenuSystem1", k.Calls)
    End Sub

    <Test>
    Public Sub TheTabCommitsARenameAtOnceWithAnUndoStep()
        Dim k As CLMKernel = NewKernel()
        Dim m As CLMMenuSystem = NewMenu(k)
        Dim tab As TabMenuSystem = ShowTab(m)
        SelectNode(tab.UcItemEditor1, "Contact")
        k.Calls.Clear()
        tab.txtCaption.Text = "Write to us"
        PressKey(tab.txtCaption, Keys.Enter)
        Assert.AreEqual("Write to us", m.Items(2).caption)
        ' On the tab a rename pushes its undo step before the property-change notice, while the
        ' dialog wrote nothing before OK.
        Assert.AreEqual({"PushUndoModifyObject:MenuSystem1", "ReflectPropertyChange:MenuSystem1"}, k.Calls.ToArray())
        Assert.IsNotNull(FindNode(tab.UcItemEditor1.tvItems.Nodes, "Write to us", ""))
    End Sub

End Class
