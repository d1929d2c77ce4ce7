' Edits a menu system object: it shows the menu's template name, a tree of menu items through
' UcItemEditor1, and a caption box and link field for the selected item. When the selection
' changes, the item's branch is copied into the working copy m_bedit, and the link dialog edits
' that copy. The copy is written back into the item on the next selection change or when the link
' dialog is confirmed, while caption edits go straight into the selected item. Most edit paths
' record an undo step with PushUndoModifyObject first, then commit the items and have the kernel
' reflect the property or size change.
Option Explicit On

Imports LMHypKernelWrp9
Imports LMHypMenuSystemWRP9
Imports LMWebCreatorKernelRes9

Public Class TabMenuSystem
    Private m_kernel As CLMKernel
    Public m_menusystem As CLMMenuSystem
    Public m_template As CLMMenuTemplate
    Public lang As String
    Public slang As String

    ''' <summary>
    ''' Working copy of the selected item's branch, filled from newsel.branch on selection and
    ''' written back with CopyTo in SelectionChanged and UpdateMenuElement.
    ''' </summary>
    Private m_bedit As CLMBranch = New CLMBranch
    ''' <summary>
    ''' Declared WithEvents so that resizing the panel runs m_panel_SizeChanged; the constructor
    ''' sets it to SplitContainer1.Panel1, the same panel the item editor is given.
    ''' </summary>
    Private WithEvents m_panel As System.Windows.Forms.SplitterPanel
    ''' <summary>
    ''' Reads the localized strings of this assembly; used here for the name given to customized
    ''' templates.
    ''' </summary>
    Private m_ResMan As System.Resources.ResourceManager = New System.Resources.ResourceManager("LMWebCreatorMenuSystemRes9.strings", Me.GetType.Assembly)
    Public Sub Init()

    End Sub

    Sub New(ByRef menusystem As CLMMenuSystem, ByVal lang As String)

        ' This call is required by the Windows Form Designer.
        System.Threading.Thread.CurrentThread.CurrentCulture() = New System.Globalization.CultureInfo(lang)
        System.Threading.Thread.CurrentThread.CurrentUICulture() = New System.Globalization.CultureInfo(lang)
        InitializeComponent()

        Dim langParts() As String
        menusystem.GetKernel(m_kernel)
        m_panel = SplitContainer1.Panel1
        ' lang setzen
        SetMenuSystem(menusystem)

        ' The language tag must contain a hyphen, such as "de-DE"; without one, langParts(1) is out
        ' of range and the constructor throws.
        langParts = lang.Split("-")
        ' For "de-DE", lang is "de" and slang is "DE"; anything after a second hyphen is dropped.
        Me.lang = langParts(0)
        Me.slang = langParts(1)

        VBHelpers.LMInitControls(Me.Controls, m_kernel)
        ' Runs the resize handler once, which ignores its arguments, so the scrollbars match the
        ' first layout.
        m_panel_SizeChanged(Nothing, Nothing)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Panel7, the caption and link area, starts disabled and is enabled by SelectionChanged once
    ''' an item is selected.
    ''' </summary>
    Private Sub SetMenuSystem(ByRef menusystem As CLMMenuSystem)
        m_menusystem = menusystem
        m_menusystem.GetTemplate(m_template)
        txtTemplate.Text = m_template.TemplateName
        UcItemEditor1.Init(m_menusystem, Me.SplitContainer1.Panel1)
        Panel7.Enabled = False
    End Sub


    ''' <summary>
    ''' Records undo, writes the caption box and m_bedit into the selected item, then commits every
    ''' item back to the menu system.
    ''' </summary>
    Private Sub UpdateMenuElement()
        m_kernel.PushUndoModifyObject(m_menusystem, False)
        If UcItemEditor1.mis_edit IsNot Nothing Then
            UcItemEditor1.mis_edit.caption = txtCaption.Text
            m_bedit.CopyTo(UcItemEditor1.mis_edit.branch)
        End If
        UcItemEditor1.CommitItemsToMenuSystem()

    End Sub
    Private Sub btnSelFromLib_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelFromLib.Click
        Dim frmSelTemplate As FormSelectMenu = New FormSelectMenu(m_kernel, m_template.TemplateFilename)
        ' The first open form is used as the dialog owner.
        Dim f As Form = Application.OpenForms.Item(0)
        frmSelTemplate.ShowDialog(f)

        If frmSelTemplate.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' The undo step is recorded before LoadTemplate replaces the template, and the kernel
            ' is then told the object's properties changed.
            m_kernel.PushUndoModifyObject(m_menusystem, False)
            m_menusystem.LoadTemplate(frmSelTemplate.selectedTemplate.Filename)
            txtTemplate.Text = m_template.TemplateName
            m_kernel.ReflectPropertyChange(m_menusystem.ObjectName)
        End If
        frmSelTemplate.Dispose()

    End Sub

    ''' <summary>
    ''' Fills txtLink with a readable form of the branch's link; an empty result is left when the
    ''' branch is Nothing or has no link. The checks run in order and later matches overwrite
    ''' earlier ones, but most of them show LinkTo unchanged.
    ''' </summary>
    Private Sub RefreshLink(ByVal b As CLMBranch)
        'refresh link

        Dim s As String
        Dim i As Integer
        Dim gtitles() As String
        Dim gid() As Integer

        Dim MyGadgetName As String
        txtLink.Text = ""
        If b Is Nothing Then Exit Sub

        If b.LinkTo = "" Then Exit Sub

        If UCase(Mid$(b.LinkTo, 1, 6)) = "MAILTO" Then
            txtLink.Text = b.LinkTo
        End If

        If UCase(Mid$(b.LinkTo, 1, 8)) = "#ANCHOR_" Then
            txtLink.Text = b.LinkTo
        End If
        If UCase(Mid$(b.LinkTo, 1, 11)) = "JAVASCRIPT:" Then
            txtLink.Text = b.LinkTo
        End If
        If InStr(b.LinkTo, "://", CompareMethod.Text) <> 0 Then
            txtLink.Text = b.LinkTo
        End If
        If UCase(Microsoft.VisualBasic.Right(b.LinkTo, 3)) = "PAG" Then
            txtLink.Text = b.LinkTo
        End If
        If UCase(Microsoft.VisualBasic.Right(b.LinkTo, 3)) = "EXE" Then
            txtLink.Text = b.LinkTo
        End If
        If UCase(Microsoft.VisualBasic.Right(b.LinkTo, 3)) = "COM" Then
            txtLink.Text = b.LinkTo
        End If

        ' Looks the gadget ID up in the kernel's parallel ID and title arrays; with no match
        ' MyGadgetName stays Nothing and the box shows just "GADGET : ".
        If UCase(Mid$(b.LinkTo, 1, 6)) = "GADGET" And b.GadgetID > 0 Then
            m_kernel.GetListGadget(gid, gtitles)
            For i = 0 To UBound(gid)

                If gid(i) = b.GadgetID Then
                    MyGadgetName = gtitles(i)
                End If
            Next
            txtLink.Text = "GADGET : " & MyGadgetName
        End If

        s = b.LinkTo
        s = s.ToLower()

        ' Both sides are compared case-insensitively: LinkTo "Page2.PAG" with Parameter
        ' "#anchor_top" shows "Page2.PAG#anchor_top".
        If UCase(Mid$(b.Parameter, 1, 8)) = "#ANCHOR_" And s.EndsWith(".pag") Then
            txtLink.Text = b.LinkTo & b.Parameter
        End If
        ' Falls back to the raw link for any target that no check above recognized.
        If txtLink.Text = "" Then
            txtLink.Text = b.LinkTo
        End If
    End Sub

    ''' <summary>
    ''' Runs only with an item selected. The dialog edits m_bedit directly, and only on OK is it
    ''' written into the item and committed.
    ''' </summary>
    Private Sub butLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLink.Click
        If UcItemEditor1.mis_edit Is Nothing Then
            Exit Sub
        End If
        Dim frmbl As FormBranch
        Dim lang As String
        m_kernel.GetAppliactionLanguage(lang)
        frmbl = New FormBranch(lang, m_kernel)
        frmbl.SetKernelBranch(m_kernel, m_bedit)
        Dim f As Form = Application.OpenForms.Item(0)
        If frmbl.ShowDialog(f) = Windows.Forms.DialogResult.OK Then
            UpdateMenuElement()

            RefreshLink(m_bedit)

        End If
        frmbl.Dispose()
        frmbl = Nothing
    End Sub

    ''' <summary>
    ''' On OK, a template whose filename does not contain the scene path is given a new file under
    ''' MenuTemplates with the custom style name before it is saved, so the library file is left as
    ''' it was.
    ''' </summary>
    Private Sub butCustomizeTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCustomizeTemplate.Click
        Dim frmmt As FormMenuTemplate = New FormMenuTemplate(m_template, m_kernel)
        Dim f As Form = Application.OpenForms.Item(0)
        frmmt.ShowDialog(f)
        If frmmt.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Dim folder As String
            If Not m_template.TemplateFilename.Contains(m_kernel.ScnPath) Then
                folder = m_kernel.ScnPath & "MenuTemplates\"
                System.IO.Directory.CreateDirectory(folder)
                Dim num As Integer = 1
                Dim fname As String = ""
                ' Finds the first free three-digit name: if CustomMenu001.LMT and
                ' CustomMenu002.LMT exist, fname ends as CustomMenu003.LMT.
                Do
                    fname = folder & "CustomMenu" & Format(num, "000") & ".LMT"
                    num = num + 1
                Loop Until Not IO.File.Exists(fname)
                m_template.TemplateFilename = fname
                m_template.TemplateName = m_ResMan.GetString("RES_CUSTOM_STYLE")
            End If
            Dim clang As Integer
            m_kernel.GetObjectWrapped(clang)

            m_template.SaveToDisk(clang)
            txtTemplate.Text = m_ResMan.GetString("RES_CUSTOM_STYLE")
            m_kernel.ReflectSizeChange(m_menusystem.ObjectName)
            ' Forces the scene to be saved, since the menu now refers to the newly written
            ' template file.
            m_kernel.ForceSave = True
        End If
        frmmt.Dispose()
    End Sub

    Private Sub butCustomize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCustomize.Click

    End Sub

    ''' <summary>
    ''' The old item must take the caption text and m_bedit before m_bedit is overwritten from the
    ''' new item, or the pending edits would be lost.
    ''' </summary>
    Private Sub UcItemEditor1_SelectionChanged(ByRef oldsel As UCItemEditor.MIstruct, ByRef newsel As UCItemEditor.MIstruct) Handles UcItemEditor1.SelectionChanged

        Panel7.Enabled = Not (newsel Is Nothing)

        m_kernel.PushUndoModifyObject(m_menusystem, False)
        If oldsel IsNot Nothing Then
            oldsel.caption = txtCaption.Text
            m_bedit.CopyTo(oldsel.branch)
        End If
        If newsel IsNot Nothing Then
            'showing new selection
            txtCaption.Text = newsel.caption
            newsel.branch.CopyTo(m_bedit)
            RefreshLink(m_bedit)
            txtCaption.Focus()
        End If
        ' The tree is redrawn from the root so the old item's changed caption shows.
        UcItemEditor1.RefreshTree(UCItemEditor.MIstruct.root)

    End Sub

    Private Sub TabMenuSystem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            Case Keys.F5


        End Select
    End Sub

    Private Sub m_panel_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_panel.SizeChanged
        Try
            Dim mpos As Point
            ' Keeps the user's scroll offset across the scrollbar readjustment. It reads as negative
            ' offsets and is set as positive ones.
            mpos = SplitContainer1.Panel1.AutoScrollPosition
            UcItemEditor1.ReajustScrollbars()
            SplitContainer1.Panel1.AutoScrollPosition = New Point(-mpos.X, -mpos.Y)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub UcItemEditor1_NeedsRefresh() Handles UcItemEditor1.NeedsRefresh
        ' SelectionChanged, raised just before, has already recorded the undo step.
        UcItemEditor1.CommitItemsToMenuSystem()
        m_kernel.ReflectSizeChange(m_menusystem.ObjectName)
    End Sub

    ''' <summary>
    ''' Enter commits the caption as if focus had left the box; suppressing the key press stops the
    ''' Enter from reaching the text box.
    ''' </summary>
    Private Sub txtCaption_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCaption.KeyDown
        If UcItemEditor1.mis_edit Is Nothing Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            txtCaption_LostFocus(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Only the caption is written here; the branch in m_bedit waits for a selection change or the
    ''' link dialog.
    ''' </summary>
    Private Sub txtCaption_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCaption.LostFocus
        If UcItemEditor1.mis_edit Is Nothing Then
            Exit Sub
        End If

        m_kernel.PushUndoModifyObject(m_menusystem, False)

        UcItemEditor1.mis_edit.caption = txtCaption.Text
        UcItemEditor1.RefreshTree(UCItemEditor.MIstruct.root)
        UcItemEditor1.CommitItemsToMenuSystem()
        m_kernel.ReflectPropertyChange(m_menusystem.ObjectName)
    End Sub

End Class
