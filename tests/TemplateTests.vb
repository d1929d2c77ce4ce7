Imports System.IO

''' <summary>Job 5 (and its part of job 6): the template editor, its item styles, and saving a customized template.</summary>
Public Class TemplateTests
    Inherits PluginTest

    ''' <summary>
    ''' Returns the normal substyle of item style 0, the top level, as the Top controls pair with
    ''' index 0 and the Sub controls with index 1 in these tests.
    ''' </summary>
    Private Shared Function TopNormal(ByVal t As CLMMenuTemplate) As CLMItemSubStyle
        Dim style As CLMItemStyle = Nothing
        Dim normal As CLMItemSubStyle = Nothing
        t.GetItemStyle(0, style)
        style.GetNormal(normal)
        Return normal
    End Function

    ''' <summary>
    ''' Wraps the ByRef getter so a test can use the template as a value.
    ''' </summary>
    Private Shared Function TemplateOf(ByVal m As CLMMenuSystem) As CLMMenuTemplate
        Dim t As CLMMenuTemplate = Nothing
        m.GetTemplate(t)
        Return t
    End Function

    <Test>
    Public Sub TheFontSizeShowsInPointsAndIsStoredBackAsAHeight()
        Dim k As CLMKernel = NewKernel()
        Dim m As CLMMenuSystem = NewMenu(k)
        ' lfHeight -16 shows as 12 points and 9 points is stored as -12, a ratio of 3 to 4 (72/96)
        ' in both directions, with the height kept negative.
        LoadLibraryTemplate(m, "L0.N.lfHeight=-16")
        Dim t As CLMMenuTemplate = TemplateOf(m)

        Dim f As New FormMenuTemplate(t, k)
        f.Show()
        Assert.AreEqual("12", f.UCItemStyleTopNormal.cboFontSize.Text)
        ' OK without a change writes -16 again, so the conversion round-trips without drift.
        f.ButOK.PerformClick()
        Assert.AreEqual(-16, TopNormal(t).lfHeight)

        ' A new form is made because OK closed the first one.
        f = New FormMenuTemplate(t, k)
        f.Show()
        f.UCItemStyleTopNormal.cboFontSize.Text = "9"
        f.ButOK.PerformClick()
        Assert.AreEqual(-12, TopNormal(t).lfHeight)
    End Sub

    <Test>
    Public Sub ACustomizedLibraryTemplateIsSavedInTheSceneAndCancelSavesNothing()
        Dim k As CLMKernel = NewKernel()
        ' Customized templates are saved in MenuTemplates under the scene path, numbered 001, 002
        ' in the order they are saved.
        Dim folder As String = k.ScnPath & "MenuTemplates\"
        ' Each pass makes a new menu on the same kernel, so the second save finds 001 taken and
        ' uses 002.
        For Each expected As String In {"CustomMenu001.LMT", "CustomMenu002.LMT"}
            Dim m As CLMMenuSystem = NewMenu(k)
            ' frameWidth 1 is the top width the editor then changes to 3.
            LoadLibraryTemplate(m, "TemplateName=Library" & vbLf & "L0.frameWidth=1")
            Dim f As New FormMenuSystem2(m, "en-US")
            f.Show()
            WhenShown(Of FormMenuTemplate)(
                Sub(e)
                    e.txtWidthTop.Text = "3"
                    e.ButOK.PerformClick()
                End Sub)
            ' OK in the editor saves the changed template under the next custom file name, renames
            ' it with the custom-style text and puts it on the menu and in txtTemplate.
            f.butCustomizeTemplate.PerformClick()
            Dim t As CLMMenuTemplate = TemplateOf(m)
            Assert.AreEqual(folder & expected, t.TemplateFilename)
            Assert.AreEqual(Strings.GetString("RES_CUSTOM_STYLE"), t.TemplateName)
            Assert.AreEqual(t.TemplateName, f.txtTemplate.Text)
            ' A separate template loaded from the saved file shows the width of 3 reached the
            ' disk.
            Dim saved As New CLMMenuTemplate
            saved.LoadTemplate(t.TemplateFilename)
            Dim style As CLMItemStyle = Nothing
            saved.GetItemStyle(0, style)
            Assert.AreEqual(3, style.frameWidth)
        Next

        Dim other As CLMMenuSystem = NewMenu(k)
        LoadLibraryTemplate(other)
        Dim cancelled As New FormMenuSystem2(other, "en-US")
        cancelled.Show()
        ' Cancel writes no CustomMenu003 file, and the menu keeps the template named Library.
        WhenShown(Of FormMenuTemplate)(Sub(e) e.ButCancel.PerformClick())
        cancelled.butCustomizeTemplate.PerformClick()
        Assert.IsFalse(File.Exists(folder & "CustomMenu003.LMT"))
        Assert.AreEqual("Library", TemplateOf(other).TemplateName)
    End Sub

    <Test>
    Public Sub TheTabSavesACustomizedTemplateAndTellsTheHost()
        Dim k As CLMKernel = NewKernel()
        Dim m As CLMMenuSystem = NewMenu(k)
        LoadLibraryTemplate(m)
        Dim tab As TabMenuSystem = ShowTab(m)
        ' From the tab the same save also sets k.ForceSave and reports a size change.
        WhenShown(Of FormMenuTemplate)(Sub(e) e.ButOK.PerformClick())
        tab.butCustomizeTemplate.PerformClick()
        Assert.IsTrue(File.Exists(k.ScnPath & "MenuTemplates\CustomMenu001.LMT"))
        Assert.AreEqual(Strings.GetString("RES_CUSTOM_STYLE"), tab.txtTemplate.Text)
        Assert.IsTrue(k.ForceSave)
        Assert.Contains("ReflectSizeChange:MenuSystem1", k.Calls)
    End Sub

    <Test>
    Public Sub TheTemplateEditorsRules()
        Dim k As CLMKernel = NewKernel()
        Dim m As CLMMenuSystem = NewMenu(k)
        ' Top starts with variable sizing and sub with fixed, and the test then walks the form's
        ' option rules.
        LoadLibraryTemplate(m, "L0.sizing=albPropertyItemSizing_Variable" & vbLf & "L1.sizing=albPropertyItemSizing_Fixed")
        Dim t As CLMMenuTemplate = TemplateOf(m)
        Dim f As New FormMenuTemplate(t, k)
        f.Show()

        Assert.IsTrue(f.radVariable.Checked)
        Assert.IsFalse(f.panFixedTop.Enabled)
        ' Vertical orientation moves variable sizing to largest and disables the variable option;
        ' going back to horizontal enables the option but does not select it again.
        f.radVert.Checked = True
        Assert.IsTrue(f.radLargestTop.Checked, "vertical moves variable sizing to largest")
        Assert.IsFalse(f.radVariable.Enabled)
        f.radHorz.Checked = True
        Assert.IsTrue(f.radVariable.Enabled)
        ' The top fixed panel follows radFixedTop; the sub fixed panel is on while the sub sizing
        ' is fixed, as loaded, and turns off when largest is chosen.
        f.radFixedTop.Checked = True
        Assert.IsTrue(f.panFixedTop.Enabled)
        Assert.IsTrue(f.panFixedSub.Enabled)
        f.radLargestSub.Checked = True
        Assert.IsFalse(f.panFixedSub.Enabled)

        ' Each row holds a frame style, then 1 if the colour control should be enabled, then 1 if
        ' the width panel should be: style 0 disables both, style 1 enables both, style 2 enables
        ' colour only, as the grid's read-only flags do for the same styles.
        For Each frame As Integer() In {New Integer() {0, 0, 0}, New Integer() {1, 1, 1}, New Integer() {2, 1, 0}}
            f.cboFrameStyleTop.SelectedIndex = frame(0)
            f.cboFrameStyleSub.SelectedIndex = frame(0)
            Assert.AreEqual(frame(1) = 1, f.UCFrameColorTop.Enabled, "top colour with frame style " & frame(0))
            Assert.AreEqual(frame(2) = 1, f.panWidthTop.Enabled, "top width with frame style " & frame(0))
            Assert.AreEqual(frame(1) = 1, f.UcFrameColorSub.Enabled, "sub colour with frame style " & frame(0))
            Assert.AreEqual(frame(2) = 1, f.panWidthSub.Enabled, "sub width with frame style " & frame(0))
        Next

        ' Same as top disables both sub style editors, and after OK the saved sub style has
        ' useRollover off.
        f.chkSameAsTop.Checked = True
        Assert.IsFalse(f.UCItemStyleSubNormal.Enabled)
        Assert.IsFalse(f.UCItemStyleSubRollover.Enabled)
        f.txtOffsetX.Text = "4"
        ' Clicked opening gives autoOpenRollOver 0, and the offset text 4 becomes subOffsetX.
        f.radClicked.Checked = True
        f.ButOK.PerformClick()
        Dim sub1 As CLMItemStyle = Nothing
        t.GetItemStyle(1, sub1)
        Assert.IsFalse(sub1.useRollover)
        Assert.AreEqual(eItemSizing.albPropertyItemSizing_Largest, sub1.sizing)
        Assert.AreEqual(2, sub1.frameStyle)
        ' Horizontal is saved because radHorz was the last orientation chosen.
        Assert.AreEqual(eOrientation.albPropertyOrientationHorizontal, t.orientation)
        Assert.AreEqual(0, t.autoOpenRollOver)
        Assert.AreEqual(4, t.subOffsetX)
    End Sub

    <Test>
    Public Sub OkRefusesANumberFieldThatHoldsNoNumberAndWritesNothing()
        Dim k As CLMKernel = NewKernel()
        Dim m As CLMMenuSystem = NewMenu(k)
        LoadLibraryTemplate(m, "L0.N.lfHeight=-16")
        Dim t As CLMMenuTemplate = TemplateOf(m)
        Dim f As New FormMenuTemplate(t, k)
        f.Show()
        ' Both changes must stay out of the template while a number field is invalid.
        f.radVert.Checked = True
        f.UCItemStyleTopNormal.cboFontSize.Text = "9"
        For Each field As Control In {f.txtOffsetX, f.UCItemStyleTopRollover.txtBorderWidth}
            Dim before As String = field.Text
            ' The X offset is emptied and the border width given text, covering an empty field and
            ' a non-number.
            field.Text = If(field Is f.txtOffsetX, "", "x")
            Dim said As New List(Of String)
            ' After the message, answered OK, the form stays open and neither the vertical
            ' orientation nor the size 9 is written, so the check comes before any write.
            AnswerMessageBox(DialogResult.OK, said)
            f.ButOK.PerformClick()
            Assert.IsTrue(f.Visible, field.Name)
            StringAssert.Contains(Strings.GetString("RES_MUST_SUPPLY_NUMBER"), said(0))
            Assert.AreEqual(eOrientation.albPropertyOrientationHorizontal, t.orientation, field.Name)
            Assert.AreEqual(-16, TopNormal(t).lfHeight, field.Name)
            ' Restoring each field lets the final OK pass and write -12.
            field.Text = before
        Next
        f.ButOK.PerformClick()
        Assert.IsFalse(f.Visible)
        Assert.AreEqual(-12, TopNormal(t).lfHeight)
    End Sub

    <Test>
    Public Sub TheItemStylesRules()
        Dim k As CLMKernel = NewKernel()
        Dim m As CLMMenuSystem = NewMenu(k)
        ' Top normal gets background back.png with two masks in slot 0 and a first image; top
        ' rollover gets its own font, colours and border; sub normal gets three images and one
        ' mask in slot 2.
        LoadLibraryTemplate(m, "L0.N.image0=back.png" & vbLf & "L0.N.image1=first.png" & vbLf & "L0.N.mask0.0=m1.png|s1.png" & vbLf & "L0.N.mask0.1=m2.png|s2.png" &
                            vbLf & "L0.R.lfHeight=-20" & vbLf & "L0.R.textColor=#FF0000" & vbLf & "L0.R.backColor=#00FF00" & vbLf & "L0.R.borderWidth=3" &
                            vbLf & "L1.N.image0=back.png" & vbLf & "L1.N.image1=first.png" & vbLf & "L1.N.image2=last.png" & vbLf & "L1.N.mask2.0=m3.png|s3.png")
        Dim t As CLMMenuTemplate = TemplateOf(m)
        Dim f As New FormMenuTemplate(t, k)
        f.Show()

        ' A slot that has masks shows the (Composite Mask) text instead of its file name.
        Assert.AreEqual("(Composite Mask)", f.UCItemStyleTopNormal.txtBmpBack.Text)
        Assert.AreEqual("first.png", f.UCItemStyleTopNormal.txtBmpFirst.Text)
        ' Committing first lets the mask editor see the two masks of slot 0; its Cancel leaves
        ' them as they were.
        f.UCItemStyleTopNormal.CommitControlValues()
        Dim masksShown As Integer = -1
        WhenShown(Of LMWebCreatorKernelRes9.FormMaskAdmin)(
            Sub(a)
                masksShown = a.GetMaskCount()
                a.ButCancel.PerformClick()
            End Sub)
        f.UCItemStyleTopNormal.butBackMask.PerformClick()
        Assert.AreEqual(2, masksShown, "the mask editor opens after a commit")
        ' The sub tab is brought forward before its delete button is pressed; the delete clears
        ' every background image and the slot 2 mask, empties the first and last fields, and
        ' disables Panel28.
        f.TabControl1.SelectedTab = f.TabPage3
        f.UCItemStyleSubNormal.butBackDelete.PerformClick()
        Assert.AreEqual("", f.UCItemStyleSubNormal.txtBmpFirst.Text & f.UCItemStyleSubNormal.txtBmpLast.Text)
        Assert.IsFalse(f.UCItemStyleSubNormal.Panel28.Enabled)

        Dim rollover As UCItemStyle = f.UCItemStyleTopRollover
        ' Checking each override makes the rollover follow the normal look: the font box shows the
        ' normal size 9, panFont is disabled, and after OK useFont, useBack and useBorder are all
        ' off.
        rollover.chkFontOverride.Checked = True
        Assert.AreEqual("9", rollover.cboFontSize.Text, "shows the normal look's font")
        Assert.IsFalse(rollover.panFont.Enabled)
        rollover.chkAppearanceOverride.Checked = True
        rollover.chkBorderOverride.Checked = True
        f.ButOK.PerformClick()

        Dim top As CLMItemStyle = Nothing
        Dim normal As CLMItemSubStyle = Nothing
        Dim roll As CLMItemSubStyle = Nothing
        t.GetItemStyle(0, top)
        top.GetNormal(normal)
        top.GetRollover(roll)
        Dim nMasks As Integer
        Dim mask As String = Nothing
        Dim source As String = Nothing
        ' Slot 0 keeps both masks in order, and its background stays back.png.
        normal.GetNMasks(0, nMasks)
        Assert.AreEqual(2, nMasks)
        normal.GetMask(0, 1, mask, source)
        Assert.AreEqual({"m2.png", "s2.png"}, {mask, source})
        Assert.AreEqual("back.png", normal.GetBackImage(0))
        Assert.IsFalse(roll.useFont Or roll.useBack Or roll.useBorder)
        ' The rollover's own values -20, 3, #FF0000 and #00FF00 are kept; only the use flags
        ' change.
        Assert.AreEqual({-20, 3}, {roll.lfHeight, roll.borderWidth})
        Assert.AreEqual({"#FF0000", "#00FF00"}, {roll.textColor, roll.backColor})

        Dim sub1 As CLMItemStyle = Nothing
        Dim subNormal As CLMItemSubStyle = Nothing
        t.GetItemStyle(1, sub1)
        sub1.GetNormal(subNormal)
        subNormal.GetNMasks(2, nMasks)
        ' The sub style's slot 2 mask is gone after the delete.
        Assert.AreEqual(0, nMasks)
        Assert.AreEqual({"", "", ""}, {subNormal.GetBackImage(0), subNormal.GetBackImage(1), subNormal.GetBackImage(2)})
    End Sub

End Class
