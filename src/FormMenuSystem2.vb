' Hosts a dialog for editing a menu system: the caller passes the menu system and a culture name,
' and the dialog binds the menu's template, the item tree editor and the general tab to it. The
' item selected in the tree is edited through a working copy, txtCaption plus the branch m_bedit,
' which is written back to the item when the selection changes or when OK is pressed. OK then
' commits every item to the menu system, and Cancel closes without committing. Separate buttons
' replace the template from a library or save a customised copy of it under the scene path.
Imports LMHypKernelWrp9.CLMKernel
Imports LMUtilRes9.VBUtils
Imports LMWebCreatorKernelRes9.VBHelpers

Public Class FormMenuSystem2
    ' Propriétés fournies par la fenetre appelante
    Dim m_kernel As LMHypKernelWrp9.CLMKernel
    Public m_menusystem As LMHypMenuSystemWRP9.CLMMenuSystem
    Public m_template As LMHypMenuSystemWRP9.CLMMenuTemplate
    Dim m_title As String
    Public lang As String
    Public slang As String

    ' Propriétés copie
    ' **********************
    Dim m_bedit As LMHypKernelWrp9.CLMBranch = New LMHypKernelWrp9.CLMBranchClass

    ' ressources
    Dim m_ResMan As System.Resources.ResourceManager = _
        New Resources.ResourceManager("LMWebCreatorMenuSystemRes9.strings", Me.GetType().Assembly)

    ''' <summary>
    ''' Declared WithEvents so that m_panel_SizeChanged receives the size events of the splitter's
    ''' first panel, which the constructor assigns here.
    ''' </summary>
    Private WithEvents m_panel As System.Windows.Forms.SplitterPanel

    ''' <summary>
    ''' The thread cultures are set before InitializeComponent so that localized resources load in
    ''' the chosen culture. The lang argument must contain a hyphen, because its second part is
    ''' read: "fr-FR" gives lang "fr" and slang "FR".
    ''' </summary>
    Public Sub New(ByRef menusystem As LMHypMenuSystemWRP9.CLMMenuSystem, ByVal lang As String)

        ' requis par le concepteur
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(lang)
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(lang)

        InitializeComponent()

        m_title = Me.Text

        ' Insert dans les proprietes utilisateurs
        menusystem.GetKernel(m_kernel)

        ' m_panel is assigned before SetMenuSystem, which hands the same panel to the item editor.
        m_panel = SplitContainer1.Panel1

        ' on positionne le menusystem qui va servir à obtenir le base object
        ' il l'inserera comme propriéte la BranchPaneEditor mais uniquement dans le cas d'un imagemap
        ' pour identifier le conteneur
        SetMenuSystem(menusystem)

        Dim langParts() As String = lang.Split("-"c)
        Me.lang = langParts(0)
        Me.slang = langParts(1)

        LMInitControls(Me.Controls, m_kernel)
    End Sub

    ''' <summary>
    ''' Stores the menu system, fills m_template from it through the ByRef call, and initialises the
    ''' tree editor and the general tab. Panel7 stays disabled until a tree item is selected.
    ''' </summary>
    Private Sub SetMenuSystem(ByRef menusystem As LMHypMenuSystemWRP9.CLMMenuSystem)
        m_menusystem = menusystem
        m_menusystem.GetTemplate(m_template)

        txtTemplate.Text = m_template.TemplateName

        ' ***************************************************
        ' onglet élement de menu
        ' On recopie l'information vers l'onglet tree
        ' ***************************************************
        UcItemEditor1.Init(m_menusystem, SplitContainer1.Panel1)
        FillGeneralTab()
        Panel7.Enabled = False

    End Sub

    Private Sub FillGeneralTab()
        LmTabGeneral1.SetKernel(m_kernel)
        LmTabGeneral1.Init(m_menusystem, "MnuSys")
    End Sub

    ''' <summary>
    ''' The current item's caption and link exist only in txtCaption and m_bedit until they are
    ''' copied back, so they are written to the item before all items are committed.
    ''' </summary>
    Private Sub ButOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButOk.Click
        If Not UcItemEditor1.mis_edit Is Nothing Then
            With UcItemEditor1.mis_edit
                .caption = txtCaption.Text
                m_bedit.CopyTo(.branch)
            End With
        End If
        UcItemEditor1.CommitItemsToMenuSystem()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' After the chosen file is loaded into the menu system, the displayed name is read again from
    ''' m_template.
    ''' </summary>
    Private Sub btnSelFromLib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelFromLib.Click
        Dim lfrm As FormSelectMenu = New FormSelectMenu(m_kernel, m_template.TemplateFilename)
        lfrm.ShowDialog(Me)
        If lfrm.DialogResult = Windows.Forms.DialogResult.OK Then
            m_menusystem.LoadTemplate(lfrm.selectedTemplate.Filename)
            txtTemplate.Text = m_template.TemplateName
        End If
        lfrm.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the branch's link in txtLink. Most tests copy LinkTo unchanged, which is also the
    ''' fallback at the end, so only the gadget and anchor cases change what is shown. The tests run
    ''' in order and a later match overwrites an earlier one.
    ''' </summary>
    Private Sub RefreshLink(ByVal b As LMHypKernelWrp9.CLMBranch)
        txtLink.Text = ""
        If b Is Nothing Then Exit Sub
        If b.LinkTo = "" Then Exit Sub

        If UCase(Mid(b.LinkTo, 1, 6)) = "MAILTO" Then txtLink.Text = b.LinkTo
        If UCase(Mid(b.LinkTo, 1, 8)) = "#ANCHOR_" Then txtLink.Text = b.LinkTo
        If UCase(Mid(b.LinkTo, 1, 11)) = "JAVASCRIPT:" Then txtLink.Text = b.LinkTo

        ' The text comparison finds "://" at any position, so any URL with a scheme is shown as
        ' is.
        If InStr(b.LinkTo, "://", CompareMethod.Text) <> 0 Then txtLink.Text = b.LinkTo

        If UCase(Microsoft.VisualBasic.Right(b.LinkTo, 3)) = "PAG" Then
            txtLink.Text = b.LinkTo
        End If

        If UCase(Microsoft.VisualBasic.Right(b.LinkTo, 3)) = "EXE" Then txtLink.Text = b.LinkTo
        If UCase(Microsoft.VisualBasic.Right(b.LinkTo, 3)) = "COM" Then txtLink.Text = b.LinkTo

        Dim gid() As Integer
        Dim gtitles() As String
        Dim i As Integer
        Dim sTitle As String

        '' si j'ai un lien vers une gadget
        If UCase(Mid(b.LinkTo, 1, 6)) = "GADGET" And b.GadgetID > 0 Then
            ' GetListGadget fills two parallel arrays of ids and titles, which are searched for
            ' b.GadgetID. The last match wins, and with no match sTitle stays Nothing, so the text
            ' becomes just "GADGET : ".
            m_kernel.GetListGadget(gid, gtitles)

            For i = 0 To UBound(gid)
                If gid(i) = b.GadgetID Then
                    sTitle = gtitles(i)
                End If
            Next
            txtLink.Text = "GADGET : " & sTitle
        End If

        Dim sCurPagLow As String
        sCurPagLow = b.LinkTo
        sCurPagLow = sCurPagLow.ToLower()
        ' An anchor parameter is appended only for links ending in ".pag", case-insensitively:
        ' LinkTo "home.pag" with Parameter "#anchor_top" shows "home.pag#anchor_top".
        If UCase(Mid(b.Parameter, 1, 8)) = "#ANCHOR_" And sCurPagLow.EndsWith(".pag") Then
            txtLink.Text = b.LinkTo & b.Parameter
        End If

        If txtLink.Text = "" Then txtLink.Text = b.LinkTo
    End Sub

    Private Sub butLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLink.Click
        ' Editer le branchement
        If UcItemEditor1.mis_edit Is Nothing Then Exit Sub

        Dim b As LMWebCreatorKernelRes9.FormBranch
        Dim ls_lang As String
        m_kernel.GetAppliactionLanguage(ls_lang)
        b = New LMWebCreatorKernelRes9.FormBranch(ls_lang, m_kernel)

        ' The branch dialog edits m_bedit, the working copy, not the item's own branch. The item
        ' receives the change only when the selection moves or OK is pressed.
        b.SetKernelBranch(m_kernel, m_bedit)

        If b.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then RefreshLink(m_bedit)

        b.Dispose()
        b = Nothing

    End Sub


    ''' <summary>
    ''' Saves the customised template. A template file outside the scene path is first given a new
    ''' free name under MenuTemplates, so a library file is not overwritten.
    ''' </summary>
    Private Sub butCustomizeTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCustomizeTemplate.Click
        Dim ls_path As String
        Dim li_num As Integer
        Dim ls_fname As String
        Dim li_clang As Integer

        Dim f As New FormMenuTemplate(m_template, m_kernel)

        With f

            .ShowDialog(Me)
            If .DialogResult = Windows.Forms.DialogResult.OK Then

                If Not m_template.TemplateFilename.Contains(m_kernel.ScnPath) Then
                    ls_path = m_kernel.ScnPath & "MenuTemplates\"

                    IO.Directory.CreateDirectory(ls_path)

                    li_num = 1
                    ls_fname = ""
                    Do
                        ' Numbers are padded to three digits. If CustomMenu001.LMT and
                        ' CustomMenu002.LMT exist, the loop stops at CustomMenu003.LMT.
                        ls_fname = ls_path & "CustomMenu" & Format(li_num, "000") & ".LMT"
                        li_num += 1
                    Loop While IO.File.Exists(ls_fname)

                    m_template.TemplateFilename = ls_fname
                    m_template.TemplateName = m_ResMan.GetString("RES_CUSTOM_STYLE")

                End If


                ' The value filled by GetObjectWrapped is the one passed to SaveToDisk.
                m_kernel.GetObjectWrapped(li_clang)
                m_template.SaveToDisk(li_clang)

                txtTemplate.Text = m_ResMan.GetString("RES_CUSTOM_STYLE")

            End If
        End With
        f.Dispose()
    End Sub

    Private Sub butCustomize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCustomize.Click
    End Sub

    ' Doit venir du TREE
    Private Sub UcItemEditor1_SelectionChanged(ByRef oldsel As UCItemEditor.MIstruct, ByRef newsel As UCItemEditor.MIstruct) Handles UcItemEditor1.SelectionChanged

        ' Panel7 is usable only while an item is selected.
        Panel7.Enabled = (Not newsel Is Nothing)

        ' The old item must be saved before the new one is loaded, because m_bedit and txtCaption
        ' are shared and would otherwise lose its edits.
        If Not oldsel Is Nothing Then
            With oldsel
                .caption = txtCaption.Text
                m_bedit.CopyTo(.branch)
            End With
        End If

        If Not newsel Is Nothing Then
            With newsel
                txtCaption.Text = .caption
                ' The branch is copied into m_bedit rather than referenced, so edits stay isolated
                ' until they are written back.
                .branch.CopyTo(m_bedit)
            End With

            RefreshLink(m_bedit)

            txtCaption.Focus()
        End If

        ' The tree is redrawn from the root so that caption changes saved above appear.
        UcItemEditor1.RefreshTree(UCItemEditor.MIstruct.root)

    End Sub

    Private Sub txtCaption_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCaption.KeyDown
        If UcItemEditor1.mis_edit Is Nothing Then Exit Sub
        ' Enter commits the caption to the selected item at once, and SuppressKeyPress keeps the
        ' key from reaching the text box.
        If e.KeyCode = Keys.Enter Then
            UcItemEditor1.mis_edit.caption = txtCaption.Text

            UcItemEditor1.RefreshTree(UCItemEditor.MIstruct.root)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub FormMenuSystem2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The resize logic is rerun on activation with empty arguments, which the handler does not
        ' read.
        m_panel_SizeChanged(Nothing, Nothing)
    End Sub

    Private Sub FormMenuSystem2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
        End If
    End Sub

    Private Sub m_panel_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_panel.SizeChanged
        ' il faut adapter le defilement de la sous-fenetre
        ' en fonction des dimensions du MDI

        Try
            ' The scroll position is read before the scrollbars are readjusted and written back
            ' after, negated: it reads as negative offsets and is set as positive ones. The Try
            ' swallows any failure so resizing never throws.
            Dim lptStart As Point
            lptStart = SplitContainer1.Panel1.AutoScrollPosition
            UcItemEditor1.ReajustScrollbars()
            SplitContainer1.Panel1.AutoScrollPosition = New Point(-lptStart.X, -lptStart.Y)
        Catch
        End Try
    End Sub

End Class
