' Edits a menu template in a dialog: the constructor takes an existing template or allocates a new
' one, FillControls copies its orientation, open mode, sub-menu offsets and the item styles of
' levels 0 and 1 into the controls, and the OK handler validates the numeric fields before writing
' them back. The normal and rollover sub-styles are handed to four UCItemStyle controls, which
' load in FillControls and save through CommitControlValues. The remaining handlers only enable or
' disable controls so that options that do not apply cannot be edited. The template and kernel are
' public fields used by the constructor, FillControls and the OK handler.
Imports LMHypKernelWrp9
Imports LMUtilRes9
Imports LMHypMenuSystemWRP9
Public Class FormMenuTemplate

    'Ne gère pas les grands nombres de couches
    Public m_template As LMHypMenuSystemWRP9.CLMMenuTemplate
    Public m_kernel As CLMKernel

    ''' <summary>
    ''' The ByRef argument is never assigned, so when Nothing is passed the newly allocated template
    ''' can be reached only through m_template. A non-Nothing argument that is not a CLMMenuTemplate
    ''' makes CType throw.
    ''' </summary>
    Public Sub New(ByRef template As Object, ByVal k As CLMKernel)
        InitializeComponent()
        m_kernel = k
        If template Is Nothing Then
            m_template = New LMHypMenuSystemWRP9.CLMMenuTemplate
            m_template.AllocNew()
        Else
            m_template = CType(template, LMHypMenuSystemWRP9.CLMMenuTemplate)
        End If


        ' The two frame colour controls get the kernel here, before FillControls assigns their
        ' Couleur values.
        UCFrameColorTop.Init(k)
        UcFrameColorSub.Init(k)

        FillControls()
    End Sub

    Public Sub FillControls()
        ' The constructor always sets m_template, so this guard matters only if the public field
        ' is cleared and FillControls is called again.
        If m_template Is Nothing Then
            Exit Sub
        End If

        'Général
        'Orientation
        If m_template.orientation = eOrientation.albPropertyOrientationHorizontal Then
            radHorz.Checked = True
        Else
            radVert.Checked = True
        End If

        're Hovered or Clicked
        If m_template.autoOpenRollOver Then
            radHovered.Checked = True
        Else
            radClicked.Checked = True
        End If

        're offset entre les menus
        txtOffsetX.Text = CStr(m_template.subOffsetX)
        txtOffsetY.Text = CStr(m_template.subOffsetY)

        With m_template
            Dim ItemStyleTop As CLMItemStyle
            Dim ItemStyleSub As CLMItemStyle
            ' The style variables are passed uninitialised, so GetItemStyle must fill them before
            ' any of their members are read. Index 0 is the top level.
            .GetItemStyle(0, ItemStyleTop)

            'Styles
            'Style de la 1 er couche
            'Style normal
            Dim ItemSubStyleTopNormal As CLMItemSubStyle
            'Style du survol
            Dim ItemSubStyleTopRollover As CLMItemSubStyle
            ItemStyleTop.GetNormal(ItemSubStyleTopNormal)
            ItemStyleTop.GetRollover(ItemSubStyleTopRollover)

            ' The rollover control also receives the normal sub-style, while the normal control
            ' gets Nothing in that slot.
            UCItemStyleTopNormal.Init(m_kernel, ItemSubStyleTopNormal, Nothing)

            UCItemStyleTopRollover.Init(m_kernel, ItemSubStyleTopRollover, ItemSubStyleTopNormal)

            'Sizing
            Select Case ItemStyleTop.sizing
                Case eItemSizing.albPropertyItemSizing_Largest
                    radLargestTop.Checked = True
                Case eItemSizing.albPropertyItemSizing_Fixed
                    radFixedTop.Checked = True
                Case eItemSizing.albPropertyItemSizing_Variable
                    radVariable.Checked = True
            End Select
            txtFixedWidthTop.Text = CStr(ItemStyleTop.itemWidth)
            txtFixedHeightTop.Text = CStr(ItemStyleTop.itemHeight)

            'Contours 
            ' Cadre 
            cboFrameStyleTop.SelectedIndex = ItemStyleTop.frameStyle
            txtWidthTop.Text = CStr(ItemStyleTop.frameWidth)
            UCFrameColorTop.Couleur = ItemStyleTop.frameColor

            'Style des autres couches
            'Style de la normale et du survol
            Dim ItemSubStyleSubNormal As CLMItemSubStyle
            Dim ItemSubStyleSubRollover As CLMItemSubStyle
            ' Index 1 is the only other level read or written in this form.
            .GetItemStyle(1, ItemStyleSub)
            chkSameAsTop.Checked = Not CBool(ItemStyleSub.useRollover)
            ItemStyleSub.GetNormal(ItemSubStyleSubNormal)
            ItemStyleSub.GetRollover(ItemSubStyleSubRollover)

            UCItemStyleSubNormal.Init(m_kernel, ItemSubStyleSubNormal, Nothing)

            UCItemStyleSubRollover.Init(m_kernel, ItemSubStyleSubRollover, ItemSubStyleSubNormal)

            'Sizing
            Select Case ItemStyleSub.sizing
                Case eItemSizing.albPropertyItemSizing_Largest
                    radLargestSub.Checked = True
                Case eItemSizing.albPropertyItemSizing_Fixed
                    radFixedSub.Checked = True
            End Select
            txtFixedWidthSub.Text = CStr(ItemStyleSub.itemWidth)
            txtFixedHeightSub.Text = CStr(ItemStyleSub.itemHeight)

            'Contours 
            ' Cadre 
            cboFrameStyleSub.SelectedIndex = ItemStyleSub.frameStyle
            txtWidthSub.Text = CStr(ItemStyleSub.frameWidth)
            UcFrameColorSub.Couleur = ItemStyleSub.frameColor

        End With
    End Sub

    Private Sub ButOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButOK.Click
        ' A number field that holds no number is refused before anything is written.
        For Each field As Control In {txtOffsetX, txtOffsetY, txtFixedWidthTop, txtFixedHeightTop, txtWidthTop, txtFixedWidthSub, txtFixedHeightSub, txtWidthSub}
            ' Nothing is written to the template until all four UCItemStyle controls also pass
            ' their own checks, so a failure in a sub-style leaves the template untouched. Because
            ' of these checks, the CInt conversions below run only on validated text.
            If Not UCItemStyle.CheckNumber(field) Then Exit Sub
        Next
        For Each style As UCItemStyle In {UCItemStyleTopNormal, UCItemStyleTopRollover, UCItemStyleSubNormal, UCItemStyleSubRollover}
            If Not style.CheckNumbers() Then Exit Sub
        Next

        'Général
        'Orientation
        If radHorz.Checked Then
            m_template.orientation = eOrientation.albPropertyOrientationHorizontal
        Else
            m_template.orientation = eOrientation.albPropertyOrientationVertical
        End If

        're Hovered or Clicked
        If radClicked.Checked Then
            m_template.autoOpenRollOver = 0
        Else
            m_template.autoOpenRollOver = 1
        End If

        're offset entre les menus
        m_template.subOffsetX = CInt(txtOffsetX.Text)
        m_template.subOffsetY = CInt(txtOffsetY.Text)

        'Style du 1er niveau
        With m_template
            Dim ItemStyleTop As CLMItemStyle
            .GetItemStyle(0, ItemStyleTop)

            'Sizing
            If radLargestTop.Checked Then
                ItemStyleTop.sizing = eItemSizing.albPropertyItemSizing_Largest
            ElseIf radVariable.Checked Then
                ItemStyleTop.sizing = eItemSizing.albPropertyItemSizing_Variable
            Else
                ItemStyleTop.sizing = eItemSizing.albPropertyItemSizing_Fixed
            End If
            ItemStyleTop.itemWidth = CInt(txtFixedWidthTop.Text)
            ItemStyleTop.itemHeight = CInt(txtFixedHeightTop.Text)

            'Contours 
            ' Cadre 
            ItemStyleTop.frameStyle = cboFrameStyleTop.SelectedIndex
            ItemStyleTop.frameWidth = CInt(txtWidthTop.Text)
            ItemStyleTop.frameColor = UCFrameColorTop.Couleur


            ' The sub-style controls save their own values after the level's sizing and frame
            ' settings have been set.
            UCItemStyleTopNormal.CommitControlValues()
            UCItemStyleTopRollover.CommitControlValues()
            'Style autres niveaux
            Dim ItemStyleSub As CLMItemStyle
            .GetItemStyle(1, ItemStyleSub)

            'Sizing
            ItemStyleSub.useRollover = Not chkSameAsTop.Checked

            If radLargestSub.Checked Then
                ItemStyleSub.sizing = eItemSizing.albPropertyItemSizing_Largest
            Else
                ItemStyleSub.sizing = eItemSizing.albPropertyItemSizing_Fixed
            End If

            ItemStyleSub.itemWidth = CInt(txtFixedWidthSub.Text)
            ItemStyleSub.itemHeight = CInt(txtFixedHeightSub.Text)

            'Contours 
            ' Cadre 
            ItemStyleSub.frameStyle = cboFrameStyleSub.SelectedIndex
            ItemStyleSub.frameWidth = CInt(txtWidthSub.Text)
            ItemStyleSub.frameColor = UcFrameColorSub.Couleur


            UCItemStyleSubNormal.CommitControlValues()
            UCItemStyleSubRollover.CommitControlValues()



        End With

        ' The caller reads DialogResult to tell OK from Cancel. Cancel writes nothing, so the
        ' template keeps whatever it held before the dialog opened.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The fixed width and height fields are editable only when Fixed is chosen. Their values are
    ''' still saved on OK whatever the sizing.
    ''' </summary>
    Private Sub SubSizingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radLargestSub.CheckedChanged, radFixedSub.CheckedChanged
        If radFixedSub.Checked Then
            panFixedSub.Enabled = True
        Else
            panFixedSub.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Index 0 disables both colour and width, index 1 enables both, and index 2 enables colour
    ''' only. Any other index leaves the controls as they were.
    ''' </summary>
    Private Sub cboFrameStyleSub_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFrameStyleSub.SelectedIndexChanged
        Select Case cboFrameStyleSub.SelectedIndex
            Case 0
                Me.UcFrameColorSub.Enabled = False
                panWidthSub.Enabled = False
            Case 1
                Me.UcFrameColorSub.Enabled = True
                panWidthSub.Enabled = True
            Case 2
                Me.UcFrameColorSub.Enabled = True
                panWidthSub.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' When checked, useRollover is saved as off, so both sub-level style editors are disabled.
    ''' Their values are still committed on OK.
    ''' </summary>
    Private Sub chkSameAsTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSameAsTop.CheckedChanged
        If chkSameAsTop.Checked Then

            Me.UCItemStyleSubNormal.Enabled = False
            Me.UCItemStyleSubRollover.Enabled = False
        Else

            Me.UCItemStyleSubNormal.Enabled = True
            Me.UCItemStyleSubRollover.Enabled = True
        End If
    End Sub

    Private Sub TopSizingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radLargestTop.CheckedChanged, radFixedTop.CheckedChanged, radVariable.CheckedChanged
        If radFixedTop.Checked Then
            panFixedTop.Enabled = True
        Else
            panFixedTop.Enabled = False
        End If
    End Sub

    Private Sub cboFrameStyleTop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFrameStyleTop.SelectedIndexChanged
        Select Case cboFrameStyleTop.SelectedIndex
            Case 0
                Me.UCFrameColorTop.Enabled = False
                panWidthTop.Enabled = False
            Case 1
                Me.UCFrameColorTop.Enabled = True
                panWidthTop.Enabled = True
            Case 2
                Me.UCFrameColorTop.Enabled = True
                panWidthTop.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' This handler runs whenever radVert changes state, not only when it becomes checked. Variable
    ''' sizing is not allowed vertically. For example, if the top sizing is Variable and Vertical is
    ''' picked, Largest becomes checked, TopSizingChanged disables the fixed panel, and Variable is
    ''' greyed out.
    ''' </summary>
    Private Sub radVert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radVert.CheckedChanged
        If radVariable.Checked Then
            radLargestTop.Checked = True
        End If
        radVariable.Enabled = False
    End Sub

    ''' <summary>
    ''' Turns Variable back on, which radVert_CheckedChanged disables.
    ''' </summary>
    Private Sub radHorz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radHorz.CheckedChanged
        radVariable.Enabled = True
    End Sub
End Class
