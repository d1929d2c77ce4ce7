<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMenuTemplate
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMenuTemplate))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ButOK = New System.Windows.Forms.Button
        Me.ButCancel = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.UCItemStyleTopNormal = New LMWebCreatorMenuSystemRes9.UCItemStyle
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.UCItemStyleTopRollover = New LMWebCreatorMenuSystemRes9.UCItemStyle
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.LmShadowLine3 = New LMUtilRes9.LMShadowLine
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.panWidthTop = New System.Windows.Forms.Panel
        Me.lblPixels = New System.Windows.Forms.Label
        Me.txtWidthTop = New System.Windows.Forms.TextBox
        Me.lblThickness = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.LmShadowLine14 = New LMUtilRes9.LMShadowLine
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.radVert = New System.Windows.Forms.RadioButton
        Me.radHorz = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.LmShadowLine1 = New LMUtilRes9.LMShadowLine
        Me.UCFrameColorTop = New LMWebCreatorKernelRes9.UCLibColorCombo
        Me.panFixedTop = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtFixedHeightTop = New System.Windows.Forms.TextBox
        Me.txtFixedWidthTop = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.radFixedTop = New System.Windows.Forms.RadioButton
        Me.LmShadowLine5 = New LMUtilRes9.LMShadowLine
        Me.radVariable = New System.Windows.Forms.RadioButton
        Me.radLargestTop = New System.Windows.Forms.RadioButton
        Me.cboFrameStyleTop = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.LmShadowLine6 = New LMUtilRes9.LMShadowLine
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.panSubItemStyle = New System.Windows.Forms.Panel
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.UCItemStyleSubNormal = New LMWebCreatorMenuSystemRes9.UCItemStyle
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.UCItemStyleSubRollover = New LMWebCreatorMenuSystemRes9.UCItemStyle
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.chkSameAsTop = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.LmShadowLine9 = New LMUtilRes9.LMShadowLine
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.panWidthSub = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtWidthSub = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.LmShadowLine12 = New LMUtilRes9.LMShadowLine
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.radHovered = New System.Windows.Forms.RadioButton
        Me.radClicked = New System.Windows.Forms.RadioButton
        Me.Label26 = New System.Windows.Forms.Label
        Me.LmShadowLine2 = New LMUtilRes9.LMShadowLine
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtOffsetX = New System.Windows.Forms.TextBox
        Me.txtOffsetY = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.UcFrameColorSub = New LMWebCreatorKernelRes9.UCLibColorCombo
        Me.panFixedSub = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtFixedHeightSub = New System.Windows.Forms.TextBox
        Me.txtFixedWidthSub = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.radFixedSub = New System.Windows.Forms.RadioButton
        Me.LmShadowLine10 = New LMUtilRes9.LMShadowLine
        Me.radLargestSub = New System.Windows.Forms.RadioButton
        Me.cboFrameStyleSub = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.LmShadowLine11 = New LMUtilRes9.LMShadowLine
        Me.LmShadowLine13 = New LMUtilRes9.LMShadowLine
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.UcItemStyle2 = New LMWebCreatorMenuSystemRes9.UCItemStyle
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.UcItemStyle3 = New LMWebCreatorMenuSystemRes9.UCItemStyle
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.LmShadowLine4 = New LMUtilRes9.LMShadowLine
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.UcLibColorCombo1 = New LMWebCreatorKernelRes9.UCLibColorCombo
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.LmShadowLine7 = New LMUtilRes9.LMShadowLine
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.LmShadowLine8 = New LMUtilRes9.LMShadowLine
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.panWidthTop.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panFixedTop.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.panSubItemStyle.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.panWidthSub.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panFixedSub.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'Panel2
        '
        Me.Panel2.AccessibleDescription = Nothing
        Me.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BackgroundImage = Nothing
        Me.Panel2.Controls.Add(Me.ButOK)
        Me.Panel2.Controls.Add(Me.ButCancel)
        Me.Panel2.Font = Nothing
        Me.Panel2.Name = "Panel2"
        '
        'ButOK
        '
        Me.ButOK.AccessibleDescription = Nothing
        Me.ButOK.AccessibleName = Nothing
        resources.ApplyResources(Me.ButOK, "ButOK")
        Me.ButOK.BackgroundImage = Nothing
        Me.ButOK.Font = Nothing
        Me.ButOK.Name = "ButOK"
        '
        'ButCancel
        '
        Me.ButCancel.AccessibleDescription = Nothing
        Me.ButCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.ButCancel, "ButCancel")
        Me.ButCancel.BackgroundImage = Nothing
        Me.ButCancel.Font = Nothing
        Me.ButCancel.Name = "ButCancel"
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = Nothing
        Me.TabPage2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackgroundImage = Nothing
        Me.TabPage2.Controls.Add(Me.Panel7)
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Font = Nothing
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.AccessibleDescription = Nothing
        Me.Panel7.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.BackgroundImage = Nothing
        Me.Panel7.Controls.Add(Me.TabControl2)
        Me.Panel7.Font = Nothing
        Me.Panel7.Name = "Panel7"
        '
        'TabControl2
        '
        Me.TabControl2.AccessibleDescription = Nothing
        Me.TabControl2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.BackgroundImage = Nothing
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Font = Nothing
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.AccessibleDescription = Nothing
        Me.TabPage4.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackgroundImage = Nothing
        Me.TabPage4.Controls.Add(Me.UCItemStyleTopNormal)
        Me.TabPage4.Font = Nothing
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'UCItemStyleTopNormal
        '
        Me.UCItemStyleTopNormal.AccessibleDescription = Nothing
        Me.UCItemStyleTopNormal.AccessibleName = Nothing
        resources.ApplyResources(Me.UCItemStyleTopNormal, "UCItemStyleTopNormal")
        Me.UCItemStyleTopNormal.BackgroundImage = Nothing
        Me.UCItemStyleTopNormal.Font = Nothing
        Me.UCItemStyleTopNormal.Name = "UCItemStyleTopNormal"
        Me.UCItemStyleTopNormal.ShowUseNormalCheck = False
        '
        'TabPage5
        '
        Me.TabPage5.AccessibleDescription = Nothing
        Me.TabPage5.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.BackgroundImage = Nothing
        Me.TabPage5.Controls.Add(Me.UCItemStyleTopRollover)
        Me.TabPage5.Font = Nothing
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'UCItemStyleTopRollover
        '
        Me.UCItemStyleTopRollover.AccessibleDescription = Nothing
        Me.UCItemStyleTopRollover.AccessibleName = Nothing
        resources.ApplyResources(Me.UCItemStyleTopRollover, "UCItemStyleTopRollover")
        Me.UCItemStyleTopRollover.BackgroundImage = Nothing
        Me.UCItemStyleTopRollover.Font = Nothing
        Me.UCItemStyleTopRollover.Name = "UCItemStyleTopRollover"
        Me.UCItemStyleTopRollover.ShowUseNormalCheck = True
        '
        'Panel6
        '
        Me.Panel6.AccessibleDescription = Nothing
        Me.Panel6.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.BackgroundImage = Nothing
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.LmShadowLine3)
        Me.Panel6.Font = Nothing
        Me.Panel6.Name = "Panel6"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'LmShadowLine3
        '
        Me.LmShadowLine3.AccessibleDescription = Nothing
        Me.LmShadowLine3.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine3, "LmShadowLine3")
        Me.LmShadowLine3.BackgroundImage = Nothing
        Me.LmShadowLine3.Font = Nothing
        Me.LmShadowLine3.Name = "LmShadowLine3"
        Me.LmShadowLine3.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.AccessibleDescription = Nothing
        Me.Panel5.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BackgroundImage = Nothing
        Me.Panel5.Controls.Add(Me.panWidthTop)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Panel17)
        Me.Panel5.Controls.Add(Me.LmShadowLine14)
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.LmShadowLine1)
        Me.Panel5.Controls.Add(Me.UCFrameColorTop)
        Me.Panel5.Controls.Add(Me.panFixedTop)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.radFixedTop)
        Me.Panel5.Controls.Add(Me.LmShadowLine5)
        Me.Panel5.Controls.Add(Me.radVariable)
        Me.Panel5.Controls.Add(Me.radLargestTop)
        Me.Panel5.Controls.Add(Me.cboFrameStyleTop)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.LmShadowLine6)
        Me.Panel5.Font = Nothing
        Me.Panel5.Name = "Panel5"
        '
        'panWidthTop
        '
        Me.panWidthTop.AccessibleDescription = Nothing
        Me.panWidthTop.AccessibleName = Nothing
        resources.ApplyResources(Me.panWidthTop, "panWidthTop")
        Me.panWidthTop.BackgroundImage = Nothing
        Me.panWidthTop.Controls.Add(Me.lblPixels)
        Me.panWidthTop.Controls.Add(Me.txtWidthTop)
        Me.panWidthTop.Controls.Add(Me.lblThickness)
        Me.panWidthTop.Font = Nothing
        Me.panWidthTop.Name = "panWidthTop"
        '
        'lblPixels
        '
        Me.lblPixels.AccessibleDescription = Nothing
        Me.lblPixels.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPixels, "lblPixels")
        Me.lblPixels.Font = Nothing
        Me.lblPixels.Name = "lblPixels"
        '
        'txtWidthTop
        '
        Me.txtWidthTop.AccessibleDescription = Nothing
        Me.txtWidthTop.AccessibleName = Nothing
        resources.ApplyResources(Me.txtWidthTop, "txtWidthTop")
        Me.txtWidthTop.BackgroundImage = Nothing
        Me.txtWidthTop.Font = Nothing
        Me.txtWidthTop.Name = "txtWidthTop"
        '
        'lblThickness
        '
        Me.lblThickness.AccessibleDescription = Nothing
        Me.lblThickness.AccessibleName = Nothing
        resources.ApplyResources(Me.lblThickness, "lblThickness")
        Me.lblThickness.Font = Nothing
        Me.lblThickness.Name = "lblThickness"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Panel17
        '
        Me.Panel17.AccessibleDescription = Nothing
        Me.Panel17.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel17, "Panel17")
        Me.Panel17.BackgroundImage = Nothing
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.WebBrowser2)
        Me.Panel17.Font = Nothing
        Me.Panel17.Name = "Panel17"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.AccessibleDescription = Nothing
        Me.WebBrowser2.AccessibleName = Nothing
        Me.WebBrowser2.AllowNavigation = False
        Me.WebBrowser2.AllowWebBrowserDrop = False
        resources.ApplyResources(Me.WebBrowser2, "WebBrowser2")
        Me.WebBrowser2.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScriptErrorsSuppressed = True
        Me.WebBrowser2.WebBrowserShortcutsEnabled = False
        '
        'LmShadowLine14
        '
        Me.LmShadowLine14.AccessibleDescription = Nothing
        Me.LmShadowLine14.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine14, "LmShadowLine14")
        Me.LmShadowLine14.BackgroundImage = Nothing
        Me.LmShadowLine14.Font = Nothing
        Me.LmShadowLine14.Name = "LmShadowLine14"
        Me.LmShadowLine14.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.AccessibleDescription = Nothing
        Me.Panel3.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackgroundImage = Nothing
        Me.Panel3.Controls.Add(Me.radVert)
        Me.Panel3.Controls.Add(Me.radHorz)
        Me.Panel3.Font = Nothing
        Me.Panel3.Name = "Panel3"
        '
        'radVert
        '
        Me.radVert.AccessibleDescription = Nothing
        Me.radVert.AccessibleName = Nothing
        resources.ApplyResources(Me.radVert, "radVert")
        Me.radVert.BackgroundImage = Nothing
        Me.radVert.Font = Nothing
        Me.radVert.Name = "radVert"
        Me.radVert.TabStop = True
        Me.radVert.UseVisualStyleBackColor = True
        '
        'radHorz
        '
        Me.radHorz.AccessibleDescription = Nothing
        Me.radHorz.AccessibleName = Nothing
        resources.ApplyResources(Me.radHorz, "radHorz")
        Me.radHorz.BackgroundImage = Nothing
        Me.radHorz.Font = Nothing
        Me.radHorz.Name = "radHorz"
        Me.radHorz.TabStop = True
        Me.radHorz.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'LmShadowLine1
        '
        Me.LmShadowLine1.AccessibleDescription = Nothing
        Me.LmShadowLine1.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine1, "LmShadowLine1")
        Me.LmShadowLine1.BackgroundImage = Nothing
        Me.LmShadowLine1.Font = Nothing
        Me.LmShadowLine1.Name = "LmShadowLine1"
        Me.LmShadowLine1.TabStop = False
        '
        'UCFrameColorTop
        '
        Me.UCFrameColorTop.AccessibleDescription = Nothing
        Me.UCFrameColorTop.AccessibleName = Nothing
        resources.ApplyResources(Me.UCFrameColorTop, "UCFrameColorTop")
        Me.UCFrameColorTop.BackgroundImage = Nothing
        Me.UCFrameColorTop.CheckBoxTrans = True
        Me.UCFrameColorTop.ComboOffsetX = 70
        Me.UCFrameColorTop.Couleur = "GlobalColor1"
        Me.UCFrameColorTop.HideTrans = False
        Me.UCFrameColorTop.LabelOffsetX = 0
        Me.UCFrameColorTop.MaximumSize = New System.Drawing.Size(1000, 22)
        Me.UCFrameColorTop.MinimumSize = New System.Drawing.Size(20, 22)
        Me.UCFrameColorTop.Name = "UCFrameColorTop"
        Me.UCFrameColorTop.NoPalette = True
        Me.UCFrameColorTop.TransText = Nothing
        '
        'panFixedTop
        '
        Me.panFixedTop.AccessibleDescription = Nothing
        Me.panFixedTop.AccessibleName = Nothing
        resources.ApplyResources(Me.panFixedTop, "panFixedTop")
        Me.panFixedTop.BackgroundImage = Nothing
        Me.panFixedTop.Controls.Add(Me.Label15)
        Me.panFixedTop.Controls.Add(Me.txtFixedHeightTop)
        Me.panFixedTop.Controls.Add(Me.txtFixedWidthTop)
        Me.panFixedTop.Controls.Add(Me.Label16)
        Me.panFixedTop.Font = Nothing
        Me.panFixedTop.Name = "panFixedTop"
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Font = Nothing
        Me.Label15.Name = "Label15"
        '
        'txtFixedHeightTop
        '
        Me.txtFixedHeightTop.AccessibleDescription = Nothing
        Me.txtFixedHeightTop.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFixedHeightTop, "txtFixedHeightTop")
        Me.txtFixedHeightTop.BackgroundImage = Nothing
        Me.txtFixedHeightTop.Font = Nothing
        Me.txtFixedHeightTop.Name = "txtFixedHeightTop"
        '
        'txtFixedWidthTop
        '
        Me.txtFixedWidthTop.AccessibleDescription = Nothing
        Me.txtFixedWidthTop.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFixedWidthTop, "txtFixedWidthTop")
        Me.txtFixedWidthTop.BackgroundImage = Nothing
        Me.txtFixedWidthTop.Font = Nothing
        Me.txtFixedWidthTop.Name = "txtFixedWidthTop"
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Font = Nothing
        Me.Label16.Name = "Label16"
        '
        'Label33
        '
        Me.Label33.AccessibleDescription = Nothing
        Me.Label33.AccessibleName = Nothing
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'radFixedTop
        '
        Me.radFixedTop.AccessibleDescription = Nothing
        Me.radFixedTop.AccessibleName = Nothing
        resources.ApplyResources(Me.radFixedTop, "radFixedTop")
        Me.radFixedTop.BackgroundImage = Nothing
        Me.radFixedTop.Font = Nothing
        Me.radFixedTop.Name = "radFixedTop"
        '
        'LmShadowLine5
        '
        Me.LmShadowLine5.AccessibleDescription = Nothing
        Me.LmShadowLine5.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine5, "LmShadowLine5")
        Me.LmShadowLine5.BackgroundImage = Nothing
        Me.LmShadowLine5.Font = Nothing
        Me.LmShadowLine5.Name = "LmShadowLine5"
        Me.LmShadowLine5.TabStop = False
        '
        'radVariable
        '
        Me.radVariable.AccessibleDescription = Nothing
        Me.radVariable.AccessibleName = Nothing
        resources.ApplyResources(Me.radVariable, "radVariable")
        Me.radVariable.BackgroundImage = Nothing
        Me.radVariable.Font = Nothing
        Me.radVariable.Name = "radVariable"
        '
        'radLargestTop
        '
        Me.radLargestTop.AccessibleDescription = Nothing
        Me.radLargestTop.AccessibleName = Nothing
        resources.ApplyResources(Me.radLargestTop, "radLargestTop")
        Me.radLargestTop.BackgroundImage = Nothing
        Me.radLargestTop.Font = Nothing
        Me.radLargestTop.Name = "radLargestTop"
        '
        'cboFrameStyleTop
        '
        Me.cboFrameStyleTop.AccessibleDescription = Nothing
        Me.cboFrameStyleTop.AccessibleName = Nothing
        resources.ApplyResources(Me.cboFrameStyleTop, "cboFrameStyleTop")
        Me.cboFrameStyleTop.BackgroundImage = Nothing
        Me.cboFrameStyleTop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFrameStyleTop.Font = Nothing
        Me.cboFrameStyleTop.FormattingEnabled = True
        Me.cboFrameStyleTop.Items.AddRange(New Object() {resources.GetString("cboFrameStyleTop.Items"), resources.GetString("cboFrameStyleTop.Items1"), resources.GetString("cboFrameStyleTop.Items2")})
        Me.cboFrameStyleTop.Name = "cboFrameStyleTop"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'LmShadowLine6
        '
        Me.LmShadowLine6.AccessibleDescription = Nothing
        Me.LmShadowLine6.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine6, "LmShadowLine6")
        Me.LmShadowLine6.BackgroundImage = Nothing
        Me.LmShadowLine6.Font = Nothing
        Me.LmShadowLine6.Name = "LmShadowLine6"
        Me.LmShadowLine6.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.AccessibleDescription = Nothing
        Me.TabPage3.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.BackgroundImage = Nothing
        Me.TabPage3.Controls.Add(Me.panSubItemStyle)
        Me.TabPage3.Controls.Add(Me.Panel13)
        Me.TabPage3.Controls.Add(Me.Panel14)
        Me.TabPage3.Font = Nothing
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'panSubItemStyle
        '
        Me.panSubItemStyle.AccessibleDescription = Nothing
        Me.panSubItemStyle.AccessibleName = Nothing
        resources.ApplyResources(Me.panSubItemStyle, "panSubItemStyle")
        Me.panSubItemStyle.BackgroundImage = Nothing
        Me.panSubItemStyle.Controls.Add(Me.TabControl4)
        Me.panSubItemStyle.Font = Nothing
        Me.panSubItemStyle.Name = "panSubItemStyle"
        '
        'TabControl4
        '
        Me.TabControl4.AccessibleDescription = Nothing
        Me.TabControl4.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl4, "TabControl4")
        Me.TabControl4.BackgroundImage = Nothing
        Me.TabControl4.Controls.Add(Me.TabPage6)
        Me.TabControl4.Controls.Add(Me.TabPage9)
        Me.TabControl4.Font = Nothing
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.AccessibleDescription = Nothing
        Me.TabPage6.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.BackgroundImage = Nothing
        Me.TabPage6.Controls.Add(Me.UCItemStyleSubNormal)
        Me.TabPage6.Font = Nothing
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'UCItemStyleSubNormal
        '
        Me.UCItemStyleSubNormal.AccessibleDescription = Nothing
        Me.UCItemStyleSubNormal.AccessibleName = Nothing
        resources.ApplyResources(Me.UCItemStyleSubNormal, "UCItemStyleSubNormal")
        Me.UCItemStyleSubNormal.BackgroundImage = Nothing
        Me.UCItemStyleSubNormal.Font = Nothing
        Me.UCItemStyleSubNormal.Name = "UCItemStyleSubNormal"
        Me.UCItemStyleSubNormal.ShowUseNormalCheck = False
        '
        'TabPage9
        '
        Me.TabPage9.AccessibleDescription = Nothing
        Me.TabPage9.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.BackgroundImage = Nothing
        Me.TabPage9.Controls.Add(Me.UCItemStyleSubRollover)
        Me.TabPage9.Font = Nothing
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'UCItemStyleSubRollover
        '
        Me.UCItemStyleSubRollover.AccessibleDescription = Nothing
        Me.UCItemStyleSubRollover.AccessibleName = Nothing
        resources.ApplyResources(Me.UCItemStyleSubRollover, "UCItemStyleSubRollover")
        Me.UCItemStyleSubRollover.BackgroundImage = Nothing
        Me.UCItemStyleSubRollover.Font = Nothing
        Me.UCItemStyleSubRollover.Name = "UCItemStyleSubRollover"
        Me.UCItemStyleSubRollover.ShowUseNormalCheck = True
        '
        'Panel13
        '
        Me.Panel13.AccessibleDescription = Nothing
        Me.Panel13.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.BackgroundImage = Nothing
        Me.Panel13.Controls.Add(Me.chkSameAsTop)
        Me.Panel13.Controls.Add(Me.Label19)
        Me.Panel13.Controls.Add(Me.LmShadowLine9)
        Me.Panel13.Font = Nothing
        Me.Panel13.Name = "Panel13"
        '
        'chkSameAsTop
        '
        Me.chkSameAsTop.AccessibleDescription = Nothing
        Me.chkSameAsTop.AccessibleName = Nothing
        resources.ApplyResources(Me.chkSameAsTop, "chkSameAsTop")
        Me.chkSameAsTop.BackgroundImage = Nothing
        Me.chkSameAsTop.Checked = True
        Me.chkSameAsTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSameAsTop.Font = Nothing
        Me.chkSameAsTop.Name = "chkSameAsTop"
        Me.chkSameAsTop.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'LmShadowLine9
        '
        Me.LmShadowLine9.AccessibleDescription = Nothing
        Me.LmShadowLine9.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine9, "LmShadowLine9")
        Me.LmShadowLine9.BackgroundImage = Nothing
        Me.LmShadowLine9.Font = Nothing
        Me.LmShadowLine9.Name = "LmShadowLine9"
        Me.LmShadowLine9.TabStop = False
        '
        'Panel14
        '
        Me.Panel14.AccessibleDescription = Nothing
        Me.Panel14.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.BackgroundImage = Nothing
        Me.Panel14.Controls.Add(Me.panWidthSub)
        Me.Panel14.Controls.Add(Me.Label31)
        Me.Panel14.Controls.Add(Me.Label1)
        Me.Panel14.Controls.Add(Me.Panel15)
        Me.Panel14.Controls.Add(Me.LmShadowLine12)
        Me.Panel14.Controls.Add(Me.Panel4)
        Me.Panel14.Controls.Add(Me.Label26)
        Me.Panel14.Controls.Add(Me.LmShadowLine2)
        Me.Panel14.Controls.Add(Me.Label2)
        Me.Panel14.Controls.Add(Me.txtOffsetX)
        Me.Panel14.Controls.Add(Me.txtOffsetY)
        Me.Panel14.Controls.Add(Me.Label7)
        Me.Panel14.Controls.Add(Me.UcFrameColorSub)
        Me.Panel14.Controls.Add(Me.panFixedSub)
        Me.Panel14.Controls.Add(Me.Label22)
        Me.Panel14.Controls.Add(Me.radFixedSub)
        Me.Panel14.Controls.Add(Me.LmShadowLine10)
        Me.Panel14.Controls.Add(Me.radLargestSub)
        Me.Panel14.Controls.Add(Me.cboFrameStyleSub)
        Me.Panel14.Controls.Add(Me.Label23)
        Me.Panel14.Controls.Add(Me.Label25)
        Me.Panel14.Controls.Add(Me.LmShadowLine11)
        Me.Panel14.Controls.Add(Me.LmShadowLine13)
        Me.Panel14.Font = Nothing
        Me.Panel14.Name = "Panel14"
        '
        'panWidthSub
        '
        Me.panWidthSub.AccessibleDescription = Nothing
        Me.panWidthSub.AccessibleName = Nothing
        resources.ApplyResources(Me.panWidthSub, "panWidthSub")
        Me.panWidthSub.BackgroundImage = Nothing
        Me.panWidthSub.Controls.Add(Me.Label24)
        Me.panWidthSub.Controls.Add(Me.txtWidthSub)
        Me.panWidthSub.Controls.Add(Me.Label29)
        Me.panWidthSub.Font = Nothing
        Me.panWidthSub.Name = "panWidthSub"
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Font = Nothing
        Me.Label24.Name = "Label24"
        '
        'txtWidthSub
        '
        Me.txtWidthSub.AccessibleDescription = Nothing
        Me.txtWidthSub.AccessibleName = Nothing
        resources.ApplyResources(Me.txtWidthSub, "txtWidthSub")
        Me.txtWidthSub.BackgroundImage = Nothing
        Me.txtWidthSub.Font = Nothing
        Me.txtWidthSub.Name = "txtWidthSub"
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Font = Nothing
        Me.Label29.Name = "Label29"
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Panel15
        '
        Me.Panel15.AccessibleDescription = Nothing
        Me.Panel15.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel15, "Panel15")
        Me.Panel15.BackgroundImage = Nothing
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.WebBrowser1)
        Me.Panel15.Font = Nothing
        Me.Panel15.Name = "Panel15"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AccessibleDescription = Nothing
        Me.WebBrowser1.AccessibleName = Nothing
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.AllowWebBrowserDrop = False
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'LmShadowLine12
        '
        Me.LmShadowLine12.AccessibleDescription = Nothing
        Me.LmShadowLine12.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine12, "LmShadowLine12")
        Me.LmShadowLine12.BackgroundImage = Nothing
        Me.LmShadowLine12.Font = Nothing
        Me.LmShadowLine12.Name = "LmShadowLine12"
        Me.LmShadowLine12.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.AccessibleDescription = Nothing
        Me.Panel4.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackgroundImage = Nothing
        Me.Panel4.Controls.Add(Me.radHovered)
        Me.Panel4.Controls.Add(Me.radClicked)
        Me.Panel4.Font = Nothing
        Me.Panel4.Name = "Panel4"
        '
        'radHovered
        '
        Me.radHovered.AccessibleDescription = Nothing
        Me.radHovered.AccessibleName = Nothing
        resources.ApplyResources(Me.radHovered, "radHovered")
        Me.radHovered.BackgroundImage = Nothing
        Me.radHovered.Font = Nothing
        Me.radHovered.Name = "radHovered"
        Me.radHovered.UseVisualStyleBackColor = True
        '
        'radClicked
        '
        Me.radClicked.AccessibleDescription = Nothing
        Me.radClicked.AccessibleName = Nothing
        resources.ApplyResources(Me.radClicked, "radClicked")
        Me.radClicked.BackgroundImage = Nothing
        Me.radClicked.Checked = True
        Me.radClicked.Font = Nothing
        Me.radClicked.Name = "radClicked"
        Me.radClicked.TabStop = True
        Me.radClicked.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'LmShadowLine2
        '
        Me.LmShadowLine2.AccessibleDescription = Nothing
        Me.LmShadowLine2.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine2, "LmShadowLine2")
        Me.LmShadowLine2.BackgroundImage = Nothing
        Me.LmShadowLine2.Font = Nothing
        Me.LmShadowLine2.Name = "LmShadowLine2"
        Me.LmShadowLine2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'txtOffsetX
        '
        Me.txtOffsetX.AccessibleDescription = Nothing
        Me.txtOffsetX.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOffsetX, "txtOffsetX")
        Me.txtOffsetX.BackgroundImage = Nothing
        Me.txtOffsetX.Font = Nothing
        Me.txtOffsetX.Name = "txtOffsetX"
        '
        'txtOffsetY
        '
        Me.txtOffsetY.AccessibleDescription = Nothing
        Me.txtOffsetY.AccessibleName = Nothing
        resources.ApplyResources(Me.txtOffsetY, "txtOffsetY")
        Me.txtOffsetY.BackgroundImage = Nothing
        Me.txtOffsetY.Font = Nothing
        Me.txtOffsetY.Name = "txtOffsetY"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'UcFrameColorSub
        '
        Me.UcFrameColorSub.AccessibleDescription = Nothing
        Me.UcFrameColorSub.AccessibleName = Nothing
        resources.ApplyResources(Me.UcFrameColorSub, "UcFrameColorSub")
        Me.UcFrameColorSub.BackgroundImage = Nothing
        Me.UcFrameColorSub.CheckBoxTrans = True
        Me.UcFrameColorSub.ComboOffsetX = 70
        Me.UcFrameColorSub.Couleur = "GlobalColor1"
        Me.UcFrameColorSub.HideTrans = False
        Me.UcFrameColorSub.LabelOffsetX = 0
        Me.UcFrameColorSub.MaximumSize = New System.Drawing.Size(1000, 22)
        Me.UcFrameColorSub.MinimumSize = New System.Drawing.Size(20, 22)
        Me.UcFrameColorSub.Name = "UcFrameColorSub"
        Me.UcFrameColorSub.NoPalette = True
        Me.UcFrameColorSub.TransText = Nothing
        '
        'panFixedSub
        '
        Me.panFixedSub.AccessibleDescription = Nothing
        Me.panFixedSub.AccessibleName = Nothing
        resources.ApplyResources(Me.panFixedSub, "panFixedSub")
        Me.panFixedSub.BackgroundImage = Nothing
        Me.panFixedSub.Controls.Add(Me.Label20)
        Me.panFixedSub.Controls.Add(Me.txtFixedHeightSub)
        Me.panFixedSub.Controls.Add(Me.txtFixedWidthSub)
        Me.panFixedSub.Controls.Add(Me.Label21)
        Me.panFixedSub.Font = Nothing
        Me.panFixedSub.Name = "panFixedSub"
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Font = Nothing
        Me.Label20.Name = "Label20"
        '
        'txtFixedHeightSub
        '
        Me.txtFixedHeightSub.AccessibleDescription = Nothing
        Me.txtFixedHeightSub.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFixedHeightSub, "txtFixedHeightSub")
        Me.txtFixedHeightSub.BackgroundImage = Nothing
        Me.txtFixedHeightSub.Font = Nothing
        Me.txtFixedHeightSub.Name = "txtFixedHeightSub"
        '
        'txtFixedWidthSub
        '
        Me.txtFixedWidthSub.AccessibleDescription = Nothing
        Me.txtFixedWidthSub.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFixedWidthSub, "txtFixedWidthSub")
        Me.txtFixedWidthSub.BackgroundImage = Nothing
        Me.txtFixedWidthSub.Font = Nothing
        Me.txtFixedWidthSub.Name = "txtFixedWidthSub"
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Font = Nothing
        Me.Label21.Name = "Label21"
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'radFixedSub
        '
        Me.radFixedSub.AccessibleDescription = Nothing
        Me.radFixedSub.AccessibleName = Nothing
        resources.ApplyResources(Me.radFixedSub, "radFixedSub")
        Me.radFixedSub.BackgroundImage = Nothing
        Me.radFixedSub.Font = Nothing
        Me.radFixedSub.Name = "radFixedSub"
        '
        'LmShadowLine10
        '
        Me.LmShadowLine10.AccessibleDescription = Nothing
        Me.LmShadowLine10.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine10, "LmShadowLine10")
        Me.LmShadowLine10.BackgroundImage = Nothing
        Me.LmShadowLine10.Font = Nothing
        Me.LmShadowLine10.Name = "LmShadowLine10"
        Me.LmShadowLine10.TabStop = False
        '
        'radLargestSub
        '
        Me.radLargestSub.AccessibleDescription = Nothing
        Me.radLargestSub.AccessibleName = Nothing
        resources.ApplyResources(Me.radLargestSub, "radLargestSub")
        Me.radLargestSub.BackgroundImage = Nothing
        Me.radLargestSub.Font = Nothing
        Me.radLargestSub.Name = "radLargestSub"
        '
        'cboFrameStyleSub
        '
        Me.cboFrameStyleSub.AccessibleDescription = Nothing
        Me.cboFrameStyleSub.AccessibleName = Nothing
        resources.ApplyResources(Me.cboFrameStyleSub, "cboFrameStyleSub")
        Me.cboFrameStyleSub.BackgroundImage = Nothing
        Me.cboFrameStyleSub.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFrameStyleSub.Font = Nothing
        Me.cboFrameStyleSub.FormattingEnabled = True
        Me.cboFrameStyleSub.Items.AddRange(New Object() {resources.GetString("cboFrameStyleSub.Items"), resources.GetString("cboFrameStyleSub.Items1"), resources.GetString("cboFrameStyleSub.Items2")})
        Me.cboFrameStyleSub.Name = "cboFrameStyleSub"
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Font = Nothing
        Me.Label23.Name = "Label23"
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'LmShadowLine11
        '
        Me.LmShadowLine11.AccessibleDescription = Nothing
        Me.LmShadowLine11.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine11, "LmShadowLine11")
        Me.LmShadowLine11.BackgroundImage = Nothing
        Me.LmShadowLine11.Font = Nothing
        Me.LmShadowLine11.Name = "LmShadowLine11"
        Me.LmShadowLine11.TabStop = False
        '
        'LmShadowLine13
        '
        Me.LmShadowLine13.AccessibleDescription = Nothing
        Me.LmShadowLine13.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine13, "LmShadowLine13")
        Me.LmShadowLine13.BackgroundImage = Nothing
        Me.LmShadowLine13.Font = Nothing
        Me.LmShadowLine13.Name = "LmShadowLine13"
        Me.LmShadowLine13.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.AccessibleDescription = Nothing
        Me.Panel8.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.BackgroundImage = Nothing
        Me.Panel8.Controls.Add(Me.TabControl3)
        Me.Panel8.Font = Nothing
        Me.Panel8.Name = "Panel8"
        '
        'TabControl3
        '
        Me.TabControl3.AccessibleDescription = Nothing
        Me.TabControl3.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl3, "TabControl3")
        Me.TabControl3.BackgroundImage = Nothing
        Me.TabControl3.Controls.Add(Me.TabPage7)
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Font = Nothing
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.AccessibleDescription = Nothing
        Me.TabPage7.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.BackgroundImage = Nothing
        Me.TabPage7.Controls.Add(Me.UcItemStyle2)
        Me.TabPage7.Font = Nothing
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'UcItemStyle2
        '
        Me.UcItemStyle2.AccessibleDescription = Nothing
        Me.UcItemStyle2.AccessibleName = Nothing
        resources.ApplyResources(Me.UcItemStyle2, "UcItemStyle2")
        Me.UcItemStyle2.BackgroundImage = Nothing
        Me.UcItemStyle2.Font = Nothing
        Me.UcItemStyle2.Name = "UcItemStyle2"
        Me.UcItemStyle2.ShowUseNormalCheck = False
        '
        'TabPage8
        '
        Me.TabPage8.AccessibleDescription = Nothing
        Me.TabPage8.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.BackgroundImage = Nothing
        Me.TabPage8.Controls.Add(Me.UcItemStyle3)
        Me.TabPage8.Font = Nothing
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'UcItemStyle3
        '
        Me.UcItemStyle3.AccessibleDescription = Nothing
        Me.UcItemStyle3.AccessibleName = Nothing
        resources.ApplyResources(Me.UcItemStyle3, "UcItemStyle3")
        Me.UcItemStyle3.BackgroundImage = Nothing
        Me.UcItemStyle3.Font = Nothing
        Me.UcItemStyle3.Name = "UcItemStyle3"
        Me.UcItemStyle3.ShowUseNormalCheck = False
        '
        'Panel9
        '
        Me.Panel9.AccessibleDescription = Nothing
        Me.Panel9.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.BackgroundImage = Nothing
        Me.Panel9.Controls.Add(Me.Label6)
        Me.Panel9.Controls.Add(Me.LmShadowLine4)
        Me.Panel9.Font = Nothing
        Me.Panel9.Name = "Panel9"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'LmShadowLine4
        '
        Me.LmShadowLine4.AccessibleDescription = Nothing
        Me.LmShadowLine4.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine4, "LmShadowLine4")
        Me.LmShadowLine4.BackgroundImage = Nothing
        Me.LmShadowLine4.Font = Nothing
        Me.LmShadowLine4.Name = "LmShadowLine4"
        Me.LmShadowLine4.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.AccessibleDescription = Nothing
        Me.Panel10.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.BackgroundImage = Nothing
        Me.Panel10.Controls.Add(Me.UcLibColorCombo1)
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Controls.Add(Me.RadioButton1)
        Me.Panel10.Controls.Add(Me.LmShadowLine7)
        Me.Panel10.Controls.Add(Me.RadioButton2)
        Me.Panel10.Controls.Add(Me.RadioButton3)
        Me.Panel10.Controls.Add(Me.ComboBox1)
        Me.Panel10.Controls.Add(Me.Label12)
        Me.Panel10.Controls.Add(Me.Label13)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.TextBox3)
        Me.Panel10.Controls.Add(Me.LmShadowLine8)
        Me.Panel10.Controls.Add(Me.Label17)
        Me.Panel10.Font = Nothing
        Me.Panel10.Name = "Panel10"
        '
        'UcLibColorCombo1
        '
        Me.UcLibColorCombo1.AccessibleDescription = Nothing
        Me.UcLibColorCombo1.AccessibleName = Nothing
        resources.ApplyResources(Me.UcLibColorCombo1, "UcLibColorCombo1")
        Me.UcLibColorCombo1.BackgroundImage = Nothing
        Me.UcLibColorCombo1.CheckBoxTrans = True
        Me.UcLibColorCombo1.ComboOffsetX = 70
        Me.UcLibColorCombo1.Couleur = "GlobalColor1"
        Me.UcLibColorCombo1.HideTrans = False
        Me.UcLibColorCombo1.LabelOffsetX = 0
        Me.UcLibColorCombo1.MaximumSize = New System.Drawing.Size(1000, 22)
        Me.UcLibColorCombo1.MinimumSize = New System.Drawing.Size(20, 22)
        Me.UcLibColorCombo1.Name = "UcLibColorCombo1"
        Me.UcLibColorCombo1.NoPalette = True
        Me.UcLibColorCombo1.TransText = Nothing
        '
        'Panel11
        '
        Me.Panel11.AccessibleDescription = Nothing
        Me.Panel11.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.BackgroundImage = Nothing
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Controls.Add(Me.TextBox1)
        Me.Panel11.Controls.Add(Me.TextBox2)
        Me.Panel11.Controls.Add(Me.Label9)
        Me.Panel11.Font = Nothing
        Me.Panel11.Name = "Panel11"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleDescription = Nothing
        Me.TextBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackgroundImage = Nothing
        Me.TextBox1.Font = Nothing
        Me.TextBox1.Name = "TextBox1"
        '
        'TextBox2
        '
        Me.TextBox2.AccessibleDescription = Nothing
        Me.TextBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.BackgroundImage = Nothing
        Me.TextBox2.Font = Nothing
        Me.TextBox2.Name = "TextBox2"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'RadioButton1
        '
        Me.RadioButton1.AccessibleDescription = Nothing
        Me.RadioButton1.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.BackgroundImage = Nothing
        Me.RadioButton1.Font = Nothing
        Me.RadioButton1.Name = "RadioButton1"
        '
        'LmShadowLine7
        '
        Me.LmShadowLine7.AccessibleDescription = Nothing
        Me.LmShadowLine7.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine7, "LmShadowLine7")
        Me.LmShadowLine7.BackgroundImage = Nothing
        Me.LmShadowLine7.Font = Nothing
        Me.LmShadowLine7.Name = "LmShadowLine7"
        Me.LmShadowLine7.TabStop = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AccessibleDescription = Nothing
        Me.RadioButton2.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.BackgroundImage = Nothing
        Me.RadioButton2.Font = Nothing
        Me.RadioButton2.Name = "RadioButton2"
        '
        'RadioButton3
        '
        Me.RadioButton3.AccessibleDescription = Nothing
        Me.RadioButton3.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButton3, "RadioButton3")
        Me.RadioButton3.BackgroundImage = Nothing
        Me.RadioButton3.Font = Nothing
        Me.RadioButton3.Name = "RadioButton3"
        '
        'ComboBox1
        '
        Me.ComboBox1.AccessibleDescription = Nothing
        Me.ComboBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackgroundImage = Nothing
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = Nothing
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'TextBox3
        '
        Me.TextBox3.AccessibleDescription = Nothing
        Me.TextBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.BackgroundImage = Nothing
        Me.TextBox3.Font = Nothing
        Me.TextBox3.Name = "TextBox3"
        '
        'LmShadowLine8
        '
        Me.LmShadowLine8.AccessibleDescription = Nothing
        Me.LmShadowLine8.AccessibleName = Nothing
        resources.ApplyResources(Me.LmShadowLine8, "LmShadowLine8")
        Me.LmShadowLine8.BackgroundImage = Nothing
        Me.LmShadowLine8.Font = Nothing
        Me.LmShadowLine8.Name = "LmShadowLine8"
        Me.LmShadowLine8.TabStop = False
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        '
        'FormMenuTemplate
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FormMenuTemplate"
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.panWidthTop.ResumeLayout(False)
        Me.panWidthTop.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.panFixedTop.ResumeLayout(False)
        Me.panFixedTop.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.panSubItemStyle.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.panWidthSub.ResumeLayout(False)
        Me.panWidthSub.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panFixedSub.ResumeLayout(False)
        Me.panFixedSub.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ButOK As System.Windows.Forms.Button
    Friend WithEvents ButCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents UCItemStyleTopNormal As LMWebCreatorMenuSystemRes9.UCItemStyle
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cboFrameStyleTop As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblPixels As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtWidthTop As System.Windows.Forms.TextBox
    Friend WithEvents LmShadowLine6 As LMUtilRes9.LMShadowLine
    Friend WithEvents lblThickness As System.Windows.Forms.Label
    Friend WithEvents panFixedTop As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtFixedHeightTop As System.Windows.Forms.TextBox
    Friend WithEvents txtFixedWidthTop As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents radFixedTop As System.Windows.Forms.RadioButton
    Friend WithEvents LmShadowLine5 As LMUtilRes9.LMShadowLine
    Friend WithEvents radVariable As System.Windows.Forms.RadioButton
    Friend WithEvents radLargestTop As System.Windows.Forms.RadioButton
    Friend WithEvents UCFrameColorTop As LMWebCreatorKernelRes9.UCLibColorCombo
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents UCItemStyleTopRollover As LMWebCreatorMenuSystemRes9.UCItemStyle
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine3 As LMUtilRes9.LMShadowLine
    Friend WithEvents panSubItemStyle As System.Windows.Forms.Panel
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents UCItemStyleSubNormal As LMWebCreatorMenuSystemRes9.UCItemStyle
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents UCItemStyleSubRollover As LMWebCreatorMenuSystemRes9.UCItemStyle
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine9 As LMUtilRes9.LMShadowLine
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents UcFrameColorSub As LMWebCreatorKernelRes9.UCLibColorCombo
    Friend WithEvents panFixedSub As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtFixedHeightSub As System.Windows.Forms.TextBox
    Friend WithEvents txtFixedWidthSub As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine10 As LMUtilRes9.LMShadowLine
    Friend WithEvents radLargestSub As System.Windows.Forms.RadioButton
    Friend WithEvents cboFrameStyleSub As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtWidthSub As System.Windows.Forms.TextBox
    Friend WithEvents LmShadowLine11 As LMUtilRes9.LMShadowLine
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents UcItemStyle2 As LMWebCreatorMenuSystemRes9.UCItemStyle
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents UcItemStyle3 As LMWebCreatorMenuSystemRes9.UCItemStyle
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine4 As LMUtilRes9.LMShadowLine
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents UcLibColorCombo1 As LMWebCreatorKernelRes9.UCLibColorCombo
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents LmShadowLine7 As LMUtilRes9.LMShadowLine
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents LmShadowLine8 As LMUtilRes9.LMShadowLine
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOffsetX As System.Windows.Forms.TextBox
    Friend WithEvents txtOffsetY As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents radVert As System.Windows.Forms.RadioButton
    Friend WithEvents radHorz As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine1 As LMUtilRes9.LMShadowLine
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents radHovered As System.Windows.Forms.RadioButton
    Friend WithEvents radClicked As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine2 As LMUtilRes9.LMShadowLine
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine12 As LMUtilRes9.LMShadowLine
    Friend WithEvents LmShadowLine13 As LMUtilRes9.LMShadowLine
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents LmShadowLine14 As LMUtilRes9.LMShadowLine
    Friend WithEvents chkSameAsTop As System.Windows.Forms.CheckBox
    Friend WithEvents panWidthTop As System.Windows.Forms.Panel
    Friend WithEvents panWidthSub As System.Windows.Forms.Panel
    Friend WithEvents radFixedSub As System.Windows.Forms.RadioButton
End Class
