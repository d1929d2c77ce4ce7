<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMenuSystem2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Contrôles principaux: Editeur + Browser"
    Friend WithEvents UcItemEditor1 As LMWebCreatorMenuSystemRes9.UCItemEditor
    Friend WithEvents txtLink As System.Windows.Forms.TextBox
    Friend WithEvents txtCaption As System.Windows.Forms.TextBox
    Friend WithEvents butLink As System.Windows.Forms.Button
    Friend WithEvents butCustomize As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents butCustomizeTemplate As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine1 As LMUtilRes9.LMShadowLine
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine3 As LMUtilRes9.LMShadowLine
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButOk As System.Windows.Forms.Button
    Friend WithEvents ButCancel As System.Windows.Forms.Button
    Friend WithEvents TabControlGlobal As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine5 As LMUtilRes9.LMShadowLine
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LmShadowLine2 As LMUtilRes9.LMShadowLine
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtTemplate As System.Windows.Forms.TextBox
    Friend WithEvents btnSelFromLib As System.Windows.Forms.Button
    Friend WithEvents ImageUtilList As System.Windows.Forms.ImageList
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents LmTabGeneral1 As LMWebCreatorKernelRes9.LMTabGeneral
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMenuSystem2))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UcItemEditor1 = New LMWebCreatorMenuSystemRes9.UCItemEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.LmShadowLine1 = New LMUtilRes9.LMShadowLine
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LmShadowLine3 = New LMUtilRes9.LMShadowLine
        Me.txtCaption = New System.Windows.Forms.TextBox
        Me.butCustomize = New System.Windows.Forms.Button
        Me.ImageUtilList = New System.Windows.Forms.ImageList(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.butLink = New System.Windows.Forms.Button
        Me.txtLink = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ButCancel = New System.Windows.Forms.Button
        Me.ButOk = New System.Windows.Forms.Button
        Me.TabControlGlobal = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.butCustomizeTemplate = New System.Windows.Forms.Button
        Me.btnSelFromLib = New System.Windows.Forms.Button
        Me.txtTemplate = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.LmShadowLine2 = New LMUtilRes9.LMShadowLine
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LmShadowLine5 = New LMUtilRes9.LMShadowLine
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LmTabGeneral1 = New LMWebCreatorKernelRes9.LMTabGeneral
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControlGlobal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.AccessibleDescription = Nothing
        Me.SplitContainer1.AccessibleName = Nothing
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.BackgroundImage = Nothing
        Me.SplitContainer1.Font = Nothing
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AccessibleDescription = Nothing
        Me.SplitContainer1.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.SplitContainer1.Panel1, "SplitContainer1.Panel1")
        Me.SplitContainer1.Panel1.BackgroundImage = Nothing
        Me.SplitContainer1.Panel1.Controls.Add(Me.UcItemEditor1)
        Me.SplitContainer1.Panel1.Font = Nothing
        Me.ToolTip1.SetToolTip(Me.SplitContainer1.Panel1, resources.GetString("SplitContainer1.Panel1.ToolTip"))
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AccessibleDescription = Nothing
        Me.SplitContainer1.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.SplitContainer1.Panel2, "SplitContainer1.Panel2")
        Me.SplitContainer1.Panel2.BackgroundImage = Nothing
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer1.Panel2.Font = Nothing
        Me.ToolTip1.SetToolTip(Me.SplitContainer1.Panel2, resources.GetString("SplitContainer1.Panel2.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.SplitContainer1, resources.GetString("SplitContainer1.ToolTip"))
        '
        'UcItemEditor1
        '
        Me.UcItemEditor1.AccessibleDescription = Nothing
        Me.UcItemEditor1.AccessibleName = Nothing
        resources.ApplyResources(Me.UcItemEditor1, "UcItemEditor1")
        Me.UcItemEditor1.BackgroundImage = Nothing
        Me.UcItemEditor1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UcItemEditor1.Font = Nothing
        Me.UcItemEditor1.Name = "UcItemEditor1"
        Me.ToolTip1.SetToolTip(Me.UcItemEditor1, resources.GetString("UcItemEditor1.ToolTip"))
        '
        'Panel6
        '
        Me.Panel6.AccessibleDescription = Nothing
        Me.Panel6.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.BackgroundImage = Nothing
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Font = Nothing
        Me.Panel6.Name = "Panel6"
        Me.ToolTip1.SetToolTip(Me.Panel6, resources.GetString("Panel6.ToolTip"))
        '
        'Panel8
        '
        Me.Panel8.AccessibleDescription = Nothing
        Me.Panel8.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.BackgroundImage = Nothing
        Me.Panel8.Controls.Add(Me.Panel10)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Font = Nothing
        Me.Panel8.MinimumSize = New System.Drawing.Size(262, 150)
        Me.Panel8.Name = "Panel8"
        Me.ToolTip1.SetToolTip(Me.Panel8, resources.GetString("Panel8.ToolTip"))
        '
        'Panel10
        '
        Me.Panel10.AccessibleDescription = Nothing
        Me.Panel10.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.BackgroundImage = Nothing
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Font = Nothing
        Me.Panel10.Name = "Panel10"
        Me.ToolTip1.SetToolTip(Me.Panel10, resources.GetString("Panel10.ToolTip"))
        '
        'Panel11
        '
        Me.Panel11.AccessibleDescription = Nothing
        Me.Panel11.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.BackgroundImage = Nothing
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.WebBrowser1)
        Me.Panel11.Font = Nothing
        Me.Panel11.Name = "Panel11"
        Me.ToolTip1.SetToolTip(Me.Panel11, resources.GetString("Panel11.ToolTip"))
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AccessibleDescription = Nothing
        Me.WebBrowser1.AccessibleName = Nothing
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.ToolTip1.SetToolTip(Me.WebBrowser1, resources.GetString("WebBrowser1.ToolTip"))
        '
        'Panel9
        '
        Me.Panel9.AccessibleDescription = Nothing
        Me.Panel9.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.BackgroundImage = Nothing
        Me.Panel9.Controls.Add(Me.Label2)
        Me.Panel9.Controls.Add(Me.LmShadowLine1)
        Me.Panel9.Font = Nothing
        Me.Panel9.Name = "Panel9"
        Me.ToolTip1.SetToolTip(Me.Panel9, resources.GetString("Panel9.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.LmShadowLine1, resources.GetString("LmShadowLine1.ToolTip"))
        '
        'Panel7
        '
        Me.Panel7.AccessibleDescription = Nothing
        Me.Panel7.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.BackgroundImage = Nothing
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.TextBox1)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.LmShadowLine3)
        Me.Panel7.Controls.Add(Me.txtCaption)
        Me.Panel7.Controls.Add(Me.butCustomize)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.butLink)
        Me.Panel7.Controls.Add(Me.txtLink)
        Me.Panel7.Font = Nothing
        Me.Panel7.Name = "Panel7"
        Me.ToolTip1.SetToolTip(Me.Panel7, resources.GetString("Panel7.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleDescription = Nothing
        Me.TextBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackgroundImage = Nothing
        Me.TextBox1.Font = Nothing
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBox1, resources.GetString("TextBox1.ToolTip"))
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.LmShadowLine3, resources.GetString("LmShadowLine3.ToolTip"))
        '
        'txtCaption
        '
        Me.txtCaption.AccessibleDescription = Nothing
        Me.txtCaption.AccessibleName = Nothing
        resources.ApplyResources(Me.txtCaption, "txtCaption")
        Me.txtCaption.BackgroundImage = Nothing
        Me.txtCaption.Font = Nothing
        Me.txtCaption.Name = "txtCaption"
        Me.ToolTip1.SetToolTip(Me.txtCaption, resources.GetString("txtCaption.ToolTip"))
        '
        'butCustomize
        '
        Me.butCustomize.AccessibleDescription = Nothing
        Me.butCustomize.AccessibleName = Nothing
        resources.ApplyResources(Me.butCustomize, "butCustomize")
        Me.butCustomize.BackgroundImage = Nothing
        Me.butCustomize.Font = Nothing
        Me.butCustomize.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.butCustomize.ImageList = Me.ImageUtilList
        Me.butCustomize.Name = "butCustomize"
        Me.ToolTip1.SetToolTip(Me.butCustomize, resources.GetString("butCustomize.ToolTip"))
        Me.butCustomize.UseVisualStyleBackColor = True
        '
        'ImageUtilList
        '
        Me.ImageUtilList.ImageStream = CType(resources.GetObject("ImageUtilList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageUtilList.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageUtilList.Images.SetKeyName(0, "")
        Me.ImageUtilList.Images.SetKeyName(1, "")
        Me.ImageUtilList.Images.SetKeyName(2, "")
        Me.ImageUtilList.Images.SetKeyName(3, "")
        Me.ImageUtilList.Images.SetKeyName(4, "")
        Me.ImageUtilList.Images.SetKeyName(5, "")
        Me.ImageUtilList.Images.SetKeyName(6, "pencil.bmp")
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'butLink
        '
        Me.butLink.AccessibleDescription = Nothing
        Me.butLink.AccessibleName = Nothing
        resources.ApplyResources(Me.butLink, "butLink")
        Me.butLink.BackgroundImage = Nothing
        Me.butLink.Font = Nothing
        Me.butLink.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.butLink.ImageList = Me.ImageUtilList
        Me.butLink.Name = "butLink"
        Me.ToolTip1.SetToolTip(Me.butLink, resources.GetString("butLink.ToolTip"))
        Me.butLink.UseVisualStyleBackColor = True
        '
        'txtLink
        '
        Me.txtLink.AccessibleDescription = Nothing
        Me.txtLink.AccessibleName = Nothing
        resources.ApplyResources(Me.txtLink, "txtLink")
        Me.txtLink.BackgroundImage = Nothing
        Me.txtLink.Font = Nothing
        Me.txtLink.Name = "txtLink"
        Me.txtLink.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.txtLink, resources.GetString("txtLink.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'Panel2
        '
        Me.Panel2.AccessibleDescription = Nothing
        Me.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BackgroundImage = Nothing
        Me.Panel2.Controls.Add(Me.ButCancel)
        Me.Panel2.Controls.Add(Me.ButOk)
        Me.Panel2.Font = Nothing
        Me.Panel2.Name = "Panel2"
        Me.ToolTip1.SetToolTip(Me.Panel2, resources.GetString("Panel2.ToolTip"))
        '
        'ButCancel
        '
        Me.ButCancel.AccessibleDescription = Nothing
        Me.ButCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.ButCancel, "ButCancel")
        Me.ButCancel.BackgroundImage = Nothing
        Me.ButCancel.Font = Nothing
        Me.ButCancel.Name = "ButCancel"
        Me.ToolTip1.SetToolTip(Me.ButCancel, resources.GetString("ButCancel.ToolTip"))
        '
        'ButOk
        '
        Me.ButOk.AccessibleDescription = Nothing
        Me.ButOk.AccessibleName = Nothing
        resources.ApplyResources(Me.ButOk, "ButOk")
        Me.ButOk.BackgroundImage = Nothing
        Me.ButOk.Font = Nothing
        Me.ButOk.Name = "ButOk"
        Me.ToolTip1.SetToolTip(Me.ButOk, resources.GetString("ButOk.ToolTip"))
        '
        'TabControlGlobal
        '
        Me.TabControlGlobal.AccessibleDescription = Nothing
        Me.TabControlGlobal.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlGlobal, "TabControlGlobal")
        Me.TabControlGlobal.BackgroundImage = Nothing
        Me.TabControlGlobal.Controls.Add(Me.TabPage1)
        Me.TabControlGlobal.Controls.Add(Me.TabPage2)
        Me.TabControlGlobal.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabControlGlobal.Font = Nothing
        Me.TabControlGlobal.Name = "TabControlGlobal"
        Me.TabControlGlobal.SelectedIndex = 0
        Me.ToolTip1.SetToolTip(Me.TabControlGlobal, resources.GetString("TabControlGlobal.ToolTip"))
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = Nothing
        Me.TabPage1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackgroundImage = Nothing
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Font = Nothing
        Me.TabPage1.Name = "TabPage1"
        Me.ToolTip1.SetToolTip(Me.TabPage1, resources.GetString("TabPage1.ToolTip"))
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.AccessibleDescription = Nothing
        Me.Panel5.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BackgroundImage = Nothing
        Me.Panel5.Controls.Add(Me.SplitContainer1)
        Me.Panel5.Font = Nothing
        Me.Panel5.Name = "Panel5"
        Me.ToolTip1.SetToolTip(Me.Panel5, resources.GetString("Panel5.ToolTip"))
        '
        'Panel4
        '
        Me.Panel4.AccessibleDescription = Nothing
        Me.Panel4.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackgroundImage = Nothing
        Me.Panel4.Controls.Add(Me.butCustomizeTemplate)
        Me.Panel4.Controls.Add(Me.btnSelFromLib)
        Me.Panel4.Controls.Add(Me.txtTemplate)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.LmShadowLine2)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.LmShadowLine5)
        Me.Panel4.Font = Nothing
        Me.Panel4.Name = "Panel4"
        Me.ToolTip1.SetToolTip(Me.Panel4, resources.GetString("Panel4.ToolTip"))
        '
        'butCustomizeTemplate
        '
        Me.butCustomizeTemplate.AccessibleDescription = Nothing
        Me.butCustomizeTemplate.AccessibleName = Nothing
        resources.ApplyResources(Me.butCustomizeTemplate, "butCustomizeTemplate")
        Me.butCustomizeTemplate.BackgroundImage = Nothing
        Me.butCustomizeTemplate.Font = Nothing
        Me.butCustomizeTemplate.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.butCustomizeTemplate.ImageList = Me.ImageUtilList
        Me.butCustomizeTemplate.Name = "butCustomizeTemplate"
        Me.ToolTip1.SetToolTip(Me.butCustomizeTemplate, resources.GetString("butCustomizeTemplate.ToolTip"))
        Me.butCustomizeTemplate.UseVisualStyleBackColor = True
        '
        'btnSelFromLib
        '
        Me.btnSelFromLib.AccessibleDescription = Nothing
        Me.btnSelFromLib.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSelFromLib, "btnSelFromLib")
        Me.btnSelFromLib.BackgroundImage = Nothing
        Me.btnSelFromLib.Font = Nothing
        Me.btnSelFromLib.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnSelFromLib.ImageList = Me.ImageUtilList
        Me.btnSelFromLib.Name = "btnSelFromLib"
        Me.ToolTip1.SetToolTip(Me.btnSelFromLib, resources.GetString("btnSelFromLib.ToolTip"))
        '
        'txtTemplate
        '
        Me.txtTemplate.AccessibleDescription = Nothing
        Me.txtTemplate.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTemplate, "txtTemplate")
        Me.txtTemplate.BackgroundImage = Nothing
        Me.txtTemplate.Font = Nothing
        Me.txtTemplate.Name = "txtTemplate"
        Me.txtTemplate.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.txtTemplate, resources.GetString("txtTemplate.ToolTip"))
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.LmShadowLine2, resources.GetString("LmShadowLine2.ToolTip"))
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.LmShadowLine5, resources.GetString("LmShadowLine5.ToolTip"))
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = Nothing
        Me.TabPage2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackgroundImage = Nothing
        Me.TabPage2.Controls.Add(Me.LmTabGeneral1)
        Me.TabPage2.Font = Nothing
        Me.TabPage2.Name = "TabPage2"
        Me.ToolTip1.SetToolTip(Me.TabPage2, resources.GetString("TabPage2.ToolTip"))
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LmTabGeneral1
        '
        Me.LmTabGeneral1.AccessibleDescription = Nothing
        Me.LmTabGeneral1.AccessibleName = Nothing
        resources.ApplyResources(Me.LmTabGeneral1, "LmTabGeneral1")
        Me.LmTabGeneral1.BackgroundImage = Nothing
        Me.LmTabGeneral1.Name = "LmTabGeneral1"
        Me.ToolTip1.SetToolTip(Me.LmTabGeneral1, resources.GetString("LmTabGeneral1.ToolTip"))
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'Panel3
        '
        Me.Panel3.AccessibleDescription = Nothing
        Me.Panel3.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackgroundImage = Nothing
        Me.Panel3.Controls.Add(Me.TabControlGlobal)
        Me.Panel3.Font = Nothing
        Me.Panel3.Name = "Panel3"
        Me.ToolTip1.SetToolTip(Me.Panel3, resources.GetString("Panel3.ToolTip"))
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        '
        'FormMenuSystem2
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMenuSystem2"
        Me.ShowInTaskbar = False
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControlGlobal.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
