' Stand-in for the host program's dialogs and controls (libraries LMWebCreatorKernelRes9 and
' LMUtilRes9), which can't be had here. Each is a plain working form or control.
Imports LMHypKernelWrp9

Namespace LMWebCreatorKernelRes9

    ''' <summary>A plain dialog with OK and Cancel below its content.</summary>
    Public Class PlainDialog
        Inherits Form

        Protected ReadOnly Content As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(8)}
        Public ReadOnly ButOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
        Public ReadOnly ButCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}

        Public Sub New(ByVal title As String)
            Text = title
            ClientSize = New Size(360, 200)
            StartPosition = FormStartPosition.CenterParent
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
            buttons.Controls.AddRange({ButCancel, ButOK})
            Controls.Add(Content)
            Controls.Add(buttons)
            AcceptButton = ButOK
            CancelButton = ButCancel
        End Sub

        Protected Function AddField(ByVal caption As String) As TextBox
            Dim box As New TextBox With {.Width = 320}
            Content.Controls.Add(New Label With {.Text = caption, .AutoSize = True})
            Content.Controls.Add(box)
            Return box
        End Function
    End Class

    ''' <summary>Edits a branch's link and parameter.</summary>
    Public Class FormBranch
        Inherits PlainDialog

        Public ReadOnly txtLinkTo As TextBox = AddField("Link")
        Public ReadOnly txtParameter As TextBox = AddField("Parameter")
        Private m_branch As CLMBranch

        Public Sub New(ByVal lang As String, ByVal kernel As CLMKernel)
            MyBase.New("Link")
        End Sub

        Public Sub SetKernelBranch(ByVal kernel As CLMKernel, ByVal branch As CLMBranch)
            m_branch = branch
            txtLinkTo.Text = branch.LinkTo
            txtParameter.Text = branch.Parameter
        End Sub

        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            If DialogResult = DialogResult.OK Then
                m_branch.LinkTo = txtLinkTo.Text
                m_branch.Parameter = txtParameter.Text
            End If
            MyBase.OnFormClosing(e)
        End Sub
    End Class

    ''' <summary>Keeps an image's source and its (source, mask) pairs, listed in the dialog.</summary>
    Public Class FormMaskAdmin
        Inherits PlainDialog

        Public Property Source As String = ""
        Private ReadOnly m_masks As New List(Of String())
        Private ReadOnly lstMasks As New ListBox With {.Width = 320, .Height = 110}

        Public Sub New()
            MyBase.New("Masks")
            Content.Controls.Add(lstMasks)
        End Sub

        Public Sub Init(ByVal kernel As CLMKernel)
        End Sub

        Public Sub PushMask(ByVal source As String, ByVal mask As String)
            m_masks.Add({source, mask})
        End Sub

        Public Function GetMaskCount() As Integer
            Return m_masks.Count
        End Function

        Public Sub GetMask(ByVal index As Integer, ByRef source As String, ByRef mask As String)
            source = m_masks(index)(0)
            mask = m_masks(index)(1)
        End Sub

        Public Sub ClearMasks()
            m_masks.Clear()
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            lstMasks.Items.Clear()
            For Each pair As String() In m_masks
                lstMasks.Items.Add(pair(0) & " / " & pair(1))
            Next
            MyBase.OnShown(e)
        End Sub
    End Class

    Public Class ClassOpenFile
        Public m_kernel As CLMKernel

        ''' <summary>Asks for an image file; "" on Cancel.</summary>
        Public Function GetImageFile(ByVal owner As IWin32Window, ByVal current As String, ByVal images As Boolean) As String
            Using dlg As New OpenFileDialog With {.Filter = "Images|*.gif;*.jpg;*.jpeg;*.png;*.bmp|*.*|*.*"}
                If dlg.ShowDialog(owner) = DialogResult.OK Then Return dlg.FileName
            End Using
            Return ""
        End Function
    End Class

    ''' <summary>Edits a colour (Couleur) as text.</summary>
    Public Class UCLibColorCombo
        Inherits UserControl

        Private ReadOnly txtColor As New TextBox With {.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top}
        Private ReadOnly lblColor As New Label With {.Text = "Colour", .AutoSize = True, .Top = 3}
        Public Property CheckBoxTrans As Boolean
        Public Property HideTrans As Boolean
        Public Property NoPalette As Boolean
        Public Property TransText As String

        Public Sub New()
            Controls.Add(lblColor)
            Controls.Add(txtColor)
        End Sub

        ' Where the caption and the colour box start.
        Public Property LabelOffsetX As Integer
            Get
                Return lblColor.Left
            End Get
            Set(ByVal value As Integer)
                lblColor.Left = value
            End Set
        End Property

        Public Property ComboOffsetX As Integer
            Get
                Return txtColor.Left
            End Get
            Set(ByVal value As Integer)
                txtColor.SetBounds(value, 0, Math.Max(20, Width - value), 20)
            End Set
        End Property

        Public Sub Init(ByVal kernel As CLMKernel)
        End Sub

        Public Property Couleur() As String
            Get
                Return txtColor.Text
            End Get
            Set(ByVal value As String)
                txtColor.Text = value
            End Set
        End Property
    End Class

    ''' <summary>The host's General tab: shows the object's name.</summary>
    Public Class LMTabGeneral
        Inherits UserControl

        Private ReadOnly txtName As New TextBox With {.Location = New Point(90, 10), .Width = 200, .ReadOnly = True}

        Public Sub New()
            Controls.Add(New Label With {.Text = "Name", .Location = New Point(10, 13), .AutoSize = True})
            Controls.Add(txtName)
        End Sub

        Public Sub SetKernel(ByVal kernel As CLMKernel)
        End Sub

        Public Sub Init(ByVal obj As Object, ByVal prefix As String)
            txtName.Text = CStr(obj.ObjectName)
        End Sub
    End Class

End Namespace

Namespace LMUtilRes9

    Public Module VBUtils
    End Module

    ''' <summary>A separator line.</summary>
    Public Class LMShadowLine
        Inherits Control

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim y As Integer = Height \ 2
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, y, Width, y)
            e.Graphics.DrawLine(SystemPens.ControlLightLight, 0, y + 1, Width, y + 1)
        End Sub
    End Class

    ''' <summary>A path text box.</summary>
    Public Class LMPathBox
        Inherits TextBox
    End Class

    ''' <summary>Chooses a text position (0 left, 1 centre, 2 right).</summary>
    Public Class LMTextPos
        Inherits UserControl

        Private ReadOnly cboPos As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList}

        Public Sub New()
            cboPos.Items.AddRange({"Left", "Center", "Right"})
            cboPos.SelectedIndex = 0
            Controls.Add(cboPos)
        End Sub

        Public Property Position() As Integer
            Get
                Return cboPos.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                cboPos.SelectedIndex = value
            End Set
        End Property
    End Class

End Namespace
