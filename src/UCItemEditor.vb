Imports LMHypKernelWrp9
Imports LMHypMenuSystemWRP9

''' <summary>
''' The menu's items as a tree. It works on copies of the menu system's items, which reach the menu
''' system only through CommitItemsToMenuSystem.
''' </summary>
Public Class UCItemEditor
    Inherits UserControl

    ''' <summary>
    ''' One item: its caption, its link and its sub-items. root, the node above the top-level items,
    ''' is the one of the editor last initialised or used.
    ''' </summary>
    Public Class MIstruct
        Public Shared root As MIstruct
        Public caption As String = ""
        Public branch As CLMBranch = New CLMBranchClass
        Public subitems As New List(Of MIstruct)
    End Class

    Public Event SelectionChanged(ByRef oldsel As MIstruct, ByRef newsel As MIstruct)
    Public Event NeedsRefresh()

    ' The selected item; Nothing while none is.
    Public mis_edit As MIstruct

    Friend WithEvents tvItems As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False, .Scrollable = False, .BorderStyle = BorderStyle.None}
    Private m_menusystem As CLMMenuSystem
    Private m_panel As Control
    Private m_root As New MIstruct
    Private m_filling As Boolean
    Private Const ADD_NODE As String = "RES_ADD"

    Public Sub New()
        Controls.Add(tvItems)
    End Sub

    Public Sub Init(ByVal menusystem As CLMMenuSystem, ByVal panel As Control)
        m_menusystem = menusystem
        m_panel = panel
        m_root = New MIstruct
        CopyItems(menusystem.Items, m_root.subitems)
        MIstruct.root = m_root
        mis_edit = Nothing
        FillTree(Nothing)
    End Sub

    Private Shared Sub CopyItems(ByVal items As List(Of CLMMenuItem), ByVal target As List(Of MIstruct))
        For Each item As CLMMenuItem In items
            Dim mis As New MIstruct With {.caption = item.caption}
            item.branch.CopyTo(mis.branch)
            CopyItems(item.SubItems, mis.subitems)
            target.Add(mis)
        Next
    End Sub

    ''' <summary>Writes captions, links and the item structure back into the menu system.</summary>
    Public Sub CommitItemsToMenuSystem()
        m_menusystem.Items.Clear()
        CommitItems(m_root.subitems, m_menusystem.Items)
    End Sub

    Private Shared Sub CommitItems(ByVal source As List(Of MIstruct), ByVal items As List(Of CLMMenuItem))
        For Each mis As MIstruct In source
            Dim item As New CLMMenuItem With {.caption = mis.caption}
            mis.branch.CopyTo(item.branch)
            CommitItems(mis.subitems, item.SubItems)
            items.Add(item)
        Next
    End Sub

    Private Shared Function CaptionText(ByVal mis As MIstruct) As String
        If mis.caption = "" Then Return strings.RES_EMPTY_CAPTION
        Return mis.caption
    End Function

    ''' <summary>Rebuilds the tree: each level's items, then its add entry; selects the node of selected.</summary>
    Private Sub FillTree(ByVal selected As MIstruct)
        m_filling = True
        tvItems.BeginUpdate()
        tvItems.Nodes.Clear()
        AddNodes(tvItems.Nodes, m_root, selected)
        tvItems.ExpandAll()
        tvItems.EndUpdate()
        m_filling = False
        ReajustScrollbars()
    End Sub

    Private Sub AddNodes(ByVal nodes As TreeNodeCollection, ByVal parent As MIstruct, ByVal selected As MIstruct)
        For Each mis As MIstruct In parent.subitems
            Dim tn As New TreeNode(CaptionText(mis)) With {.Tag = mis}
            nodes.Add(tn)
            AddNodes(tn.Nodes, mis, selected)
            If mis Is selected Then tvItems.SelectedNode = tn
        Next
        nodes.Add(New TreeNode(strings.RES_ADD) With {.Name = ADD_NODE, .Tag = parent, .ForeColor = SystemColors.GrayText})
    End Sub

    ''' <summary>Shows the items' current captions.</summary>
    Public Sub RefreshTree(ByVal node As MIstruct)
        RefreshNodes(tvItems.Nodes)
    End Sub

    Private Sub RefreshNodes(ByVal nodes As TreeNodeCollection)
        For Each tn As TreeNode In nodes
            If tn.Name <> ADD_NODE Then tn.Text = CaptionText(CType(tn.Tag, MIstruct))
            RefreshNodes(tn.Nodes)
        Next
    End Sub

    ''' <summary>Sizes the control to its tree, at least to its panel, so that the panel scrolls.</summary>
    Public Sub ReajustScrollbars()
        If m_panel Is Nothing Then Exit Sub
        Dim right As Integer = 0
        Dim bottom As Integer = 0
        Dim tn As TreeNode = tvItems.TopNode
        While tn IsNot Nothing
            right = Math.Max(right, tn.Bounds.Right)
            bottom = Math.Max(bottom, tn.Bounds.Bottom)
            tn = tn.NextVisibleNode
        End While
        Size = New Size(Math.Max(m_panel.ClientSize.Width, right + 8), Math.Max(m_panel.ClientSize.Height, bottom + 8))
    End Sub

    Private Sub ChangeSelection(ByVal newsel As MIstruct)
        Dim oldsel As MIstruct = mis_edit
        mis_edit = newsel
        MIstruct.root = m_root
        RaiseEvent SelectionChanged(oldsel, newsel)
    End Sub

    Private Sub tvItems_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvItems.AfterSelect
        If m_filling OrElse e.Node Is Nothing Then Exit Sub
        If e.Node.Name = ADD_NODE Then
            Dim mis As New MIstruct
            CType(e.Node.Tag, MIstruct).subitems.Add(mis)
            FillTree(mis)
            ChangeSelection(mis)
            RaiseEvent NeedsRefresh()
        ElseIf e.Node.Tag IsNot mis_edit Then
            ChangeSelection(CType(e.Node.Tag, MIstruct))
        End If
    End Sub

    Private Sub tvItems_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles tvItems.KeyDown
        If e.KeyCode = Keys.Delete AndAlso mis_edit IsNot Nothing Then DeleteSelected()
    End Sub

    ''' <summary>Removes the selected item and its sub-items once the user confirms.</summary>
    Friend Sub DeleteSelected()
        If MsgBox(strings.RES_DELETE_ITEMS_CONFIRM, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        Dim parent As TreeNode = tvItems.SelectedNode.Parent
        Dim owner As MIstruct = If(parent Is Nothing, m_root, CType(parent.Tag, MIstruct))
        owner.subitems.Remove(mis_edit)
        FillTree(Nothing)
        ChangeSelection(Nothing)
        RaiseEvent NeedsRefresh()
    End Sub

End Class
