' A user control that edits one menu item sub-style in three sections: font, background and
' border. Init stores the kernel and the two styles, loads each background image slot and its
' masks into one of three mask editors, then fills the controls and sets which panels are enabled.
' Each section has an override checkbox. When the checkbox is shown and checked, the section
' displays the reference style, and committing only clears that section's use flag in the edited
' style. Callers run CheckNumbers before CommitControlValues, which writes every section back into
' m_style.
Imports System.Runtime.InteropServices
Public Class UCItemStyle

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Structure LOGFONT
        Dim lfHeight As Integer
        Dim lfWidth As Integer
        Dim lfEscapement As Integer
        Dim lfOrientation As Integer
        Dim lfWeight As Integer
        Dim lfItalic As Byte
        Dim lfUnderline As Byte
        Dim lfStrikeOut As Byte
        Dim lfCharSet As Byte
        Dim lfOutPrecision As Byte
        Dim lfClipPrecision As Byte
        Dim lfQuality As Byte
        Dim lfPitchAndFamily As Byte
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> _
        Dim lfFaceName As String
    End Structure


    ''' <summary>
    ''' With LOGPIXELSY this returns the screen's logical pixels per inch, which converts between
    ''' point sizes and LOGFONT heights.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="GetDeviceCaps")> _
    Public Shared Function GetDeviceCaps(ByVal hDC As IntPtr, ByVal nIndex As Integer) As Integer
    End Function
    ''' <summary>
    ''' GetDC(Nothing) gets the screen device context, and each use here is matched by a ReleaseDC
    ''' right after GetDeviceCaps.
    ''' </summary>
    Public Declare Auto Function GetDC Lib "User32.dll" (ByVal hwnd As IntPtr) As Integer
    Public Declare Auto Function ReleaseDC Lib "User32.dll" (ByVal hwnd As IntPtr, ByVal hDC As IntPtr) As Integer
    Private Const LOGPIXELSY As Integer = 90

    ''' <summary>
    ''' Bold is read only on an exact match. A stored weight of 600 or 800 loads as not bold, and
    ''' committing a font that is not bold writes 0.
    ''' </summary>
    Private Const FW_BOLD As Integer = 700

    ''' <summary>
    ''' Shared by every instance. Only the first constructor call enumerates the installed fonts, so
    ''' fonts installed later are not listed until the process restarts.
    ''' </summary>
    Private Shared s_fonts As New Collection

    Private OpenFile As New LMWebCreatorKernelRes9.ClassOpenFile

    'Gestion des mask pour background
    Private frmBack As New LMWebCreatorKernelRes9.FormMaskAdmin
    Private frmBackStart As New LMWebCreatorKernelRes9.FormMaskAdmin
    Private frmBackEnd As New LMWebCreatorKernelRes9.FormMaskAdmin

    ''' <summary>
    ''' m_style is the only style written to. m_styleRef is only read, for display while an override
    ''' box is checked, and may be Nothing.
    ''' </summary>
    Private m_kernel As LMHypKernelWrp9.CLMKernel
    Private m_style As LMHypMenuSystemWRP9.CLMItemSubStyle
    Private m_styleRef As LMHypMenuSystemWRP9.CLMItemSubStyle

    ''' <summary>
    ''' Collapsing the override rows to height 0 makes ShowUseNormalCheck read False until a caller
    ''' sets it.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        'Style Panel
        panCheckNormalFont.Height = 0
        panCheckNormalLook.Height = 0
        panCheckNormalBorder.Height = 0
        Panel25.Visible = True
        Panel18.Visible = True
        Panel4.Visible = True

        Dim fontn As String

        ' The cache is filled once, and after that the combo is filled from it rather than from
        ' the installed font collection.
        If s_fonts.Count = 0 Then
            Dim icfonts As New System.Drawing.Text.InstalledFontCollection
            Dim arff() As FontFamily = icfonts.Families
            For Each uneff As FontFamily In arff
                s_fonts.Add(uneff.Name)
            Next
        End If
        cboFontFace.SuspendLayout()
        For Each fontn In s_fonts
            cboFontFace.Items.Add(fontn)
        Next
        cboFontFace.ResumeLayout()
    End Sub

    ''' <summary>
    ''' No separate field backs this. The getter is True exactly when the font override row is
    ''' taller than 0. Setting True shows the 20-pixel rows and disables the three section panels,
    ''' while False collapses the rows and enables the panels. CheckControlContext later re-derives
    ''' the panels from the checkboxes.
    ''' </summary>
    Public Property ShowUseNormalCheck() As Boolean
        Get
            Return panCheckNormalFont.Height > 0
        End Get
        Set(ByVal Value As Boolean)
            Dim i As Integer
            i = 0
            If Value Then
                i = 20
            End If
            panCheckNormalFont.Height = i
            panCheckNormalLook.Height = i
            panCheckNormalBorder.Height = i
            panCheckNormalFont.Enabled = Value
            panCheckNormalLook.Enabled = Value
            panCheckNormalBorder.Enabled = Value
            panFont.Enabled = Not Value
            panAppearance.Enabled = Not Value
            panBorder.Enabled = Not Value
        End Set
    End Property

    ''' <summary>
    ''' One caption is shared by all three override checkboxes, and the getter reads it from the
    ''' font checkbox.
    ''' </summary>
    <System.ComponentModel.Localizable(True)> _
    Public Property UseNormalCheckText() As String
        Get
            Return chkFontOverride.Text
        End Get
        Set(ByVal Value As String)
            chkFontOverride.Text = Value
            chkAppearanceOverride.Text = Value
            chkBorderOverride.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Must run before anything that reads m_style. The kernel goes to the children before the
    ''' editors are loaded. FillControlValues must precede CheckControlContext, which reads the
    ''' filled texts. GetMask returns the mask before the source, while PushMask takes the source
    ''' first. A slot with a count of 0 skips its loop.
    ''' </summary>
    Public Sub Init(ByVal k As LMHypKernelWrp9.CLMKernel, ByVal style As LMHypMenuSystemWRP9.CLMItemSubStyle, ByVal styleref As LMHypMenuSystemWRP9.CLMItemSubStyle)
        m_kernel = k
        OpenFile.m_kernel = k

        m_style = style
        m_styleRef = styleref

        UCLibFontColor.Init(k)
        UCLibColorBorder.Init(k)
        UCLibColorBackground.Init(k)
        UcLibColorCombo1.Init(k)
        UcLibColorCombo2.Init(k)
        UcLibColorCombo3.Init(k)
        frmBack.Init(m_kernel)
        frmBackStart.Init(m_kernel)
        frmBackEnd.Init(m_kernel)

        'Affectation des images sources des mask
        frmBack.Source = m_style.GetBackImage(0)
        frmBackStart.Source = m_style.GetBackImage(1)
        frmBackEnd.Source = m_style.GetBackImage(2)

        'Ajout des masks
        Dim nMasks As Integer
        Dim strMask As String
        Dim strSource As String

        Dim nIndexMask As Integer

        'Ajout des masks pour chaque image :

        'Image principale
        m_style.GetNMasks(0, nMasks)
        For nIndexMask = 0 To nMasks - 1
            m_style.GetMask(0, nIndexMask, strMask, strSource)
            frmBack.PushMask(strSource, strMask)
        Next

        m_style.GetNMasks(1, nMasks)
        For nIndexMask = 0 To nMasks - 1
            m_style.GetMask(1, nIndexMask, strMask, strSource)
            frmBackStart.PushMask(strSource, strMask)
        Next

        m_style.GetNMasks(2, nMasks)
        For nIndexMask = 0 To nMasks - 1
            m_style.GetMask(2, nIndexMask, strMask, strSource)
            frmBackEnd.PushMask(strSource, strMask)
        Next

        FillControlValues()
        CheckControlContext()
    End Sub

    ''' <summary>
    ''' The checkboxes are set first because each Fill method picks its style from them. With the
    ''' rows hidden they all end up False, so m_style is shown. Changing Checked also raises the
    ''' CheckedChanged handlers.
    ''' </summary>
    Private Sub FillControlValues()

        chkFontOverride.Checked = Not m_style.useFont And ShowUseNormalCheck
        chkAppearanceOverride.Checked = Not m_style.useBack And ShowUseNormalCheck
        chkBorderOverride.Checked = Not m_style.useBorder And ShowUseNormalCheck

        'Init font values
        FillFontPanelValues()

        'Init background values
        FillBackgroundPanelValues()

        'Init border values
        FillBorderPanelValues()

    End Sub

    Private Sub FillFontPanelValues()

        '#### Text section ####
        Dim usedStyle As LMHypMenuSystemWRP9.CLMItemSubStyle
        usedStyle = m_style
        ' The reference style is used only when the override is checked and a reference exists.
        ' Otherwise the edited style is shown.
        If chkFontOverride.Checked And Not m_styleRef Is Nothing Then
            usedStyle = m_styleRef
        End If

        Dim logfont As LOGFONT
        logfont = New LOGFONT
        usedStyle.GetFont(logfont.lfHeight, logfont.lfWidth, logfont.lfEscapement, logfont.lfOrientation, logfont.lfWeight, _
                          logfont.lfItalic, logfont.lfUnderline, logfont.lfStrikeOut, logfont.lfCharSet, logfont.lfOutPrecision, logfont.lfClipPrecision, _
                          logfont.lfQuality, logfont.lfPitchAndFamily, logfont.lfFaceName)

        cboFontFace.Text = logfont.lfFaceName

        Dim hdc As IntPtr
        Dim iFpix As Integer
        hdc = GetDC(Nothing)
        iFpix = GetDeviceCaps(hdc, LOGPIXELSY)
        ReleaseDC(IntPtr.Zero, hdc)
        ' Points equal minus height times 72, divided by dpi. At 96 dpi, -16 gives 12 and -11
        ' gives 8.25. A positive stored height shows as a negative size.
        cboFontSize.Text = -(logfont.lfHeight * 72) / iFpix

        If logfont.lfWeight = FW_BOLD Then
            chkBold.Checked = True
        Else
            chkBold.Checked = False
        End If

        ' Any nonzero byte counts as set.
        If Not logfont.lfItalic = 0 Then
            chkItalic.Checked = True
        Else
            chkItalic.Checked = False
        End If

        If Not logfont.lfUnderline = 0 Then
            chkUnderline.Checked = True
        Else
            chkUnderline.Checked = False
        End If

        tpPosition.Position = usedStyle.alignment
        UCLibFontColor.Couleur = usedStyle.textColor
    End Sub

    Private Sub FillBackgroundPanelValues()

        '#### Appearance ####
        Dim usedStyle As LMHypMenuSystemWRP9.CLMItemSubStyle
        usedStyle = m_style
        If chkAppearanceOverride.Checked And Not m_styleRef Is Nothing Then
            usedStyle = m_styleRef
        End If

        UCLibColorBackground.Couleur = usedStyle.backColor
        ' The raw paths are shown first. Any slot that holds masks then shows the placeholder text
        ' instead, which commit replaces with the editor's source image.
        txtBmpBack.Text = usedStyle.GetBackImage(0)
        txtBmpFirst.Text = usedStyle.GetBackImage(1)
        txtBmpLast.Text = usedStyle.GetBackImage(2)

        'Adapt back path in case of mask
        Dim nMasks As Integer
        usedStyle.GetNMasks(0, nMasks)
        If nMasks <> 0 Then txtBmpBack.Text = "(Composite Mask)"
        usedStyle.GetNMasks(1, nMasks)
        If nMasks <> 0 Then txtBmpFirst.Text = "(Composite Mask)"
        usedStyle.GetNMasks(2, nMasks)
        If nMasks <> 0 Then txtBmpLast.Text = "(Composite Mask)"

    End Sub

    ''' <summary>
    ''' Recomputes which controls are visible and enabled from the editors, texts and checkboxes.
    ''' Each handler calls it after changing any of these.
    ''' </summary>
    Private Sub CheckControlContext()

        Dim nMasks As Integer

        'Mask gestion
        nMasks = frmBack.GetMaskCount
        If frmBackStart.GetMaskCount > nMasks Then nMasks = frmBackStart.GetMaskCount
        If frmBackEnd.GetMaskCount > nMasks Then nMasks = frmBackEnd.GetMaskCount

        If nMasks <> 0 Then
            UcLibColorCombo1.Visible = nMasks > 0
            UcLibColorCombo2.Visible = nMasks > 1
        Else
            UcLibColorCombo1.Visible = False
            UcLibColorCombo2.Visible = False
        End If

        ' Enabled only when there is a main image and the appearance section is not deferring, or
        ' when the override rows are hidden.
        If txtBmpBack.Text <> "" And ((Not chkAppearanceOverride.Checked) Or (Not ShowUseNormalCheck)) Then
            Panel28.Enabled = True
        Else
            Panel28.Enabled = False
        End If

        'Pas de panneau couleur
        Panel26.Enabled = False
        Panel26.Height = 0

        'Gestion des checkBox "Use normal menu"
        If chkFontOverride.Checked Then
            panFont.Enabled = False
        Else
            panFont.Enabled = True
        End If

        If chkAppearanceOverride.Checked Then
            panAppearance.Enabled = False
        Else
            panAppearance.Enabled = True
        End If

        If chkBorderOverride.Checked Then
            panBorder.Enabled = False
        Else
            panBorder.Enabled = True
        End If

    End Sub

    Private Sub FillBorderPanelValues()
        '#### Border panel ####
        Dim usedStyle As LMHypMenuSystemWRP9.CLMItemSubStyle
        ' Same choice of style as the font section.
        usedStyle = m_style
        If chkBorderOverride.Checked And Not m_styleRef Is Nothing Then
            usedStyle = m_styleRef
        End If

        UCLibColorBorder.Couleur = usedStyle.borderColor
        txtBorderWidth.Text = usedStyle.borderWidth
    End Sub

    ''' <summary>
    ''' True when the fields that the commit converts to numbers hold numbers. Otherwise says so and
    ''' puts the focus on the first that doesn't.
    ''' </summary>
    Public Function CheckNumbers() As Boolean
        Return CheckNumber(cboFontSize) AndAlso CheckNumber(txtBorderWidth)
    End Function

    ''' <summary>
    ''' Takes any control, since only Text is tested with IsNumeric. On failure it warns before
    ''' moving the focus so the user sees which field was refused.
    ''' </summary>
    Friend Shared Function CheckNumber(ByVal field As Control) As Boolean
        If IsNumeric(field.Text) Then Return True
        MsgBox(strings.RES_MUST_SUPPLY_NUMBER, MsgBoxStyle.Exclamation, strings.RES_ERROR)
        field.Focus()
        Return False
    End Function

    ''' <summary>
    ''' Does no validation of its own. Each section sets its use flag before anything else and then
    ''' returns early if it is deferring.
    ''' </summary>
    Public Sub CommitControlValues()
        'On commit toutes les valeurs
        CommitFontPanelValues()
        CommitBackgroundPanelValues()
        CommitBorderPanelValues()
    End Sub

    Private Sub CommitFontPanelValues()
        '#### Text Section ####
        If chkFontOverride.Checked And ShowUseNormalCheck Then
            m_style.useFont = False
        Else
            m_style.useFont = True
        End If

        If chkFontOverride.Checked And ShowUseNormalCheck Then
            Exit Sub
        End If

        Dim logfont As LOGFONT
        logfont = New LOGFONT
        ' Reading the stored font first keeps the fields that FillLogfontStruct never sets, such
        ' as width, escapement, charset, precisions, quality and pitch.
        m_style.GetFont(logfont.lfHeight, logfont.lfWidth, logfont.lfEscapement, logfont.lfOrientation, logfont.lfWeight, _
                      logfont.lfItalic, logfont.lfUnderline, logfont.lfStrikeOut, logfont.lfCharSet, logfont.lfOutPrecision, logfont.lfClipPrecision, _
                      logfont.lfQuality, logfont.lfPitchAndFamily, logfont.lfFaceName)

        FillLogfontStruct(logfont)

        m_style.SetFont(logfont.lfHeight, logfont.lfWidth, logfont.lfEscapement, logfont.lfOrientation, logfont.lfWeight, _
                        logfont.lfItalic, logfont.lfUnderline, logfont.lfStrikeOut, logfont.lfCharSet, logfont.lfOutPrecision, logfont.lfClipPrecision, _
                        logfont.lfQuality, logfont.lfPitchAndFamily, logfont.lfFaceName)

        m_style.alignment = tpPosition.Position
        m_style.textColor = UCLibFontColor.Couleur
    End Sub

    Private Sub CommitBackgroundPanelValues()
        '#### Appearance ####
        If chkAppearanceOverride.Checked And ShowUseNormalCheck Then
            m_style.useBack = False
        Else
            m_style.useBack = True
        End If

        If chkAppearanceOverride.Checked And ShowUseNormalCheck Then
            Exit Sub
        End If

        m_style.backColor = UCLibColorBackground.Couleur

        'Affectation des images de background de chaque image
        m_style.SetBackImage(0, txtBmpBack.Text)
        m_style.SetBackImage(1, txtBmpFirst.Text)
        m_style.SetBackImage(2, txtBmpLast.Text)

        'Maskgestion : On ecrase l'image principale par celle en charge en cas de Mask
        If frmBack.GetMaskCount > 0 Then m_style.SetBackImage(0, frmBack.Source)
        If frmBackStart.GetMaskCount > 0 Then m_style.SetBackImage(1, frmBackStart.Source)
        If frmBackEnd.GetMaskCount > 0 Then m_style.SetBackImage(2, frmBackEnd.Source)

        ' The style's masks are cleared and rebuilt so that they end up exactly matching the
        ' editors. An editor with no masks leaves its slot empty. GetMask returns the source
        ' first, and AddMask takes the mask first.
        m_style.ClearMasks(0)
        m_style.ClearMasks(1)
        m_style.ClearMasks(2)

        'Ajout des masks
        Dim strMask As String
        Dim strSource As String

        Dim nIndex As Integer

        'Ajout des masks pour chaque image :
        For nIndex = 0 To frmBack.GetMaskCount - 1
            frmBack.GetMask(nIndex, strSource, strMask)
            m_style.AddMask(0, strMask, strSource)
        Next

        For nIndex = 0 To frmBackStart.GetMaskCount - 1
            frmBackStart.GetMask(nIndex, strSource, strMask)
            m_style.AddMask(1, strMask, strSource)
        Next

        For nIndex = 0 To frmBackEnd.GetMaskCount - 1
            frmBackEnd.GetMask(nIndex, strSource, strMask)
            m_style.AddMask(2, strMask, strSource)
        Next
    End Sub

    Private Sub CommitBorderPanelValues()
        '#### Border section ####
        If chkBorderOverride.Checked And ShowUseNormalCheck Then
            m_style.useBorder = False
        Else
            m_style.useBorder = True
        End If

        If chkBorderOverride.Checked And ShowUseNormalCheck Then
            Exit Sub
        End If

        m_style.borderColor = UCLibColorBorder.Couleur
        ' CInt throws on blank or non-numeric text, which CheckNumbers refuses first. It rounds
        ' halves to even, so "2.5" becomes 2.
        m_style.borderWidth = CInt(txtBorderWidth.Text)
    End Sub


    Private Sub UCItemStyle_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The main image's mask editor serves every commit and mask edit until the control goes.
        frmBack.Dispose()
    End Sub

    ''' <summary>
    ''' Checking reloads the panel from the reference style. Unchecking does not reload m_style's
    ''' values, so the panel keeps what it shows, and that is what commit writes.
    ''' </summary>
    Private Sub chkFontOverride_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFontOverride.CheckedChanged
        If chkFontOverride.Checked Then
            FillFontPanelValues()
        End If
        CheckControlContext()
    End Sub

    Private Sub chkAppearanceOverride_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAppearanceOverride.CheckedChanged
        If chkAppearanceOverride.Checked Then
            FillBackgroundPanelValues()
        End If
        CheckControlContext()
    End Sub

    Private Sub chkBorderOverride_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBorderOverride.CheckedChanged
        If chkBorderOverride.Checked Then
            FillBorderPanelValues()
        End If
        CheckControlContext()
    End Sub

    ''' <summary>
    ''' Updates the caller's struct in place and sets only height, weight, italic, underline and
    ''' face name. Assigning the Double height to an Integer rounds it, so 11 pt at 96 dpi gives
    ''' -14.67, which is stored as -15.
    ''' </summary>
    Public Sub FillLogfontStruct(ByRef lf As LOGFONT)
        Dim hdc As IntPtr
        Dim iFpix As Integer
        hdc = GetDC(Nothing)
        iFpix = GetDeviceCaps(hdc, LOGPIXELSY)
        ReleaseDC(IntPtr.Zero, hdc)

        ' This is the reverse of the read in FillFontPanelValues: 12 pt at 96 dpi gives -16. The
        ' size text is converted implicitly, so a blank or non-numeric entry, which CheckNumbers
        ' refuses first, would throw here before SetFont is reached.
        lf.lfHeight = (-(cboFontSize.Text * iFpix) / 72)

        ' 0 is the Win32 don't-care weight, so any weight that is not bold is stored as 0.
        If chkBold.Checked Then
            lf.lfWeight = FW_BOLD
        Else
            lf.lfWeight = 0
        End If

        If chkItalic.Checked Then
            lf.lfItalic = 1
        Else
            lf.lfItalic = 0
        End If

        If chkUnderline.Checked Then
            lf.lfUnderline = 1
        Else
            lf.lfUnderline = 0
        End If

        lf.lfFaceName = cboFontFace.Text
    End Sub

    ''' <summary>
    ''' An empty result means the dialog was cancelled, and everything is kept. Choosing a new image
    ''' clears that slot's masks, so commit stores the plain path.
    ''' </summary>
    Private Sub butBackOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackOpen.Click
        Dim strPath As String
        strPath = OpenFile.GetImageFile(Me, txtBmpBack.Text, True)
        If strPath = "" Then Exit Sub
        txtBmpBack.Text = strPath
        frmBack.ClearMasks()

        CheckControlContext()
    End Sub

    Private Sub butBackFirstOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackFirstOpen.Click
        Dim strPath As String
        strPath = OpenFile.GetImageFile(Me, txtBmpFirst.Text, True)
        If strPath = "" Then Exit Sub
        txtBmpFirst.Text = strPath
        frmBackStart.ClearMasks()

        CheckControlContext()
    End Sub

    Private Sub butBackLastOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackLastOpen.Click
        Dim strPath As String
        strPath = OpenFile.GetImageFile(Me, txtBmpLast.Text, True)
        If strPath = "" Then Exit Sub
        txtBmpLast.Text = strPath
        frmBackEnd.ClearMasks()

        CheckControlContext()
    End Sub

    ''' <summary>
    ''' Clears all three slots and their masks, so commit writes empty paths and no masks.
    ''' </summary>
    Private Sub butBackDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackDelete.Click
        txtBmpBack.Text = ""
        txtBmpFirst.Text = ""
        txtBmpLast.Text = ""

        'Delete Masks
        frmBack.ClearMasks()
        frmBackStart.ClearMasks()
        frmBackEnd.ClearMasks()

        CheckControlContext()
    End Sub

    ''' <summary>
    ''' Affects only the first slot, and the other slots keep their images and masks.
    ''' </summary>
    Private Sub butBackFirstDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackFirstDelete.Click
        txtBmpFirst.Text = ""
        frmBackStart.ClearMasks()
    End Sub

    ''' <summary>
    ''' Affects only the last slot.
    ''' </summary>
    Private Sub butBackLastDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackLastDelete.Click
        txtBmpLast.Text = ""
        frmBackEnd.ClearMasks()
    End Sub

    ''' <summary>
    ''' The mask count may change whichever way the dialog closes, so the context is refreshed in
    ''' both cases. Only OK sets the placeholder text.
    ''' </summary>
    Private Sub butBackMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackMask.Click
        frmBack.ShowDialog()
        If frmBack.DialogResult = DialogResult.OK Then
            txtBmpBack.Text = "(Composite Mask)"
        End If

        CheckControlContext()
    End Sub

    ''' <summary>
    ''' Same flow for the first slot.
    ''' </summary>
    Private Sub butBackFirstMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackFirstMask.Click
        frmBackStart.ShowDialog()
        If frmBackStart.DialogResult = DialogResult.OK Then
            txtBmpFirst.Text = "(Composite Mask)"
        End If

        CheckControlContext()
    End Sub

    ''' <summary>
    ''' Same flow for the last slot.
    ''' </summary>
    Private Sub butBackLastMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackLastMask.Click
        frmBackEnd.ShowDialog()
        If frmBackEnd.DialogResult = DialogResult.OK Then
            txtBmpLast.Text = "(Composite Mask)"
        End If

        CheckControlContext()
    End Sub
End Class
