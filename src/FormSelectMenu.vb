' A dialog that reads menu templates from the .lml library files in the Lib folder beside the
' executable and returns the one the user picks. The constructor restores size and position from
' the registry under the kernel's base key and applies localized control text. The first
' activation finds the application folder, parses the libraries into the shared cat object, then
' fills the owner-drawn list, preselecting the entry whose filename matches the one passed in. OK,
' Enter or double-click copies the chosen entry into selectedTemplate and closes with OK; Cancel
' or Escape closes with Cancel; both save the window state.
Imports System.Resources

Public Class FormSelectMenu

#Region "Class templates & Categories"
    ''' <summary>
    ''' One template entry from a library file; Filename and Thumb hold absolute paths built from
    ''' apppath, and Thumb stays Nothing if its line could not be read.
    ''' </summary>
    Public Class LibTemplate
        Public Description As String
        Public Filename As String
        Public Thumb As String

        Public ReadOnly Property Text() As String
            Get
                Return Description
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Header data of a parsed library plus its LibTemplate entries in a 1-based Collection.
    ''' </summary>
    Public Class Categorie
        Public name As String
        Public read_only As Boolean
        Public removable As Boolean
        Public LibFilename As String
        Public Filename As String
        Public Thumbnail As String
        Public ListObjects As New Collection
    End Class
#End Region

    Dim m_currentFilename As String
    Dim m_blnInitDone As Boolean = False
    Dim m_kernel As LMHypKernelWrp9.CLMKernel
    Public cat As New Categorie                 'the selected library from the list box's ("Default Library", "My Library"..)
    Public selectedTemplate As LibTemplate      'the selected Temapltes from the list view
    Dim apppath As String
    Dim lmutil As New LMUtilCOM9.CLMUtil

    ''' <summary>
    ''' Supplies the localized message and caption text shown by butOK_Click.
    ''' </summary>
    Dim m_ResMan As New ResourceManager("LMWebCreatorMenuSystemRes9.strings", Me.GetType().Assembly)

    ''' <summary>
    ''' m_kernel must be assigned before LoadWindowState, which exits at once while it is Nothing;
    ''' the SizeChanged events raised inside InitializeComponent therefore save nothing.
    ''' </summary>
    Public Sub New(ByVal kern As LMHypKernelWrp9.CLMKernel, ByVal currentFilename As String)
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel d'InitializeComponent().
        m_currentFilename = currentFilename
        m_kernel = kern

        LoadWindowState()

        'the LMInitControls function set the tag lib for all sub controls.
        'So if you make a new Form, you must call LMInitControls(Me.Controls)
        'to set the tag lib for all subcontrol (the text of "LMLabel, buttons, menus)
        LMWebCreatorKernelRes9.VBHelpers.LMInitControls(MyBase.Controls, m_kernel)

        ' The list is still empty here, so OK starts disabled until a selection exists.
        CheckControlContext()
    End Sub

    Protected Overrides Sub OnActivated(ByVal e As System.EventArgs)
        ' Activated fires whenever the form regains focus; the flag limits the Lib scan and list
        ' fill to the first time, after apppath is known.
        If m_blnInitDone Then Exit Sub
        Dim fi As IO.FileInfo = New IO.FileInfo(System.Windows.Forms.Application.ExecutablePath)
        apppath = fi.Directory.FullName & "\"

        RefreshDlg()

        m_blnInitDone = True
    End Sub

    Public Sub CheckControlContext()
        butOK.Enabled = (ListBox1.SelectedIndex <> -1)
    End Sub

    Private Sub RefreshDlg()
        LoadLibFiles()      'load the libs
        UpdateListView()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from cat; if several entries share the current filename, the last one
    ''' stays selected.
    ''' </summary>
    Private Sub UpdateListView()
        Dim i As Integer
        Dim rec As LibTemplate
        ListBox1.Items.Clear()
        ListBox1.BeginUpdate()
        For i = 1 To cat.ListObjects.Count
            rec = cat.ListObjects.Item(i)
            ListBox1.Items.Add(rec)
            If rec.Filename = m_currentFilename Then
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1
            End If
        Next
        ListBox1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Expected layout: "Description {", category name, a line containing MenuTemplates, a flags
    ''' line, a thumbnail path, then lines skipped up to "MenuTemplates {", followed by template
    ''' records. A file that fails the header checks leaves cat untouched; a line read past the end
    ''' returns Nothing, whose Trim throws, and the outer Catch ends parsing.
    ''' </summary>
    Private Sub LoadFile(ByVal libfilename As String)
        Dim read_pass
        Dim remove_pass
        Dim reader As System.IO.StreamReader
        ' A missing file, such as Lib\default.lml when there is no Lib folder, gives no templates.
        If Not System.IO.File.Exists(libfilename) Then Exit Sub
        reader = New System.IO.StreamReader(libfilename, System.Text.Encoding.UTF8)

        Try
            If reader.ReadLine.Trim <> "Description {" Then
                reader.Close()
                Exit Sub
            End If

            Dim catname As String
            catname = reader.ReadLine.Trim

            Dim t As LibTemplate
            Dim l As String

            l = reader.ReadLine.Trim
            If Not InStr(l, "MenuTemplates") > 0 Then
                reader.Close()
                Exit Sub
            End If
            read_pass = True
            remove_pass = False

            ' Libraries default to read-only and not removable; the words Read_Write and Removable
            ' anywhere on this line change that.
            l = reader.ReadLine.Trim

            If InStr(l, "Read_Write") Then read_pass = False
            If InStr(l, "Removable") Then remove_pass = True

            Dim thumb As String
            thumb = reader.ReadLine.Trim
            If thumb = "}" Then thumb = "NULL"        'old file format - obsolete

            thumb = lmutil.FileToAbsolutePath(apppath, thumb)

            ' If "MenuTemplates {" never appears, the file adds nothing and cat keeps the previous
            ' library's data.
            Do While Not reader.EndOfStream
                If reader.ReadLine.Trim = "MenuTemplates {" Then Exit Do
            Loop
            If reader.EndOfStream Then
                reader.Close()
                Exit Sub
            End If


            cat.name = catname
            cat.read_only = read_pass
            cat.removable = remove_pass
            cat.Filename = libfilename
            cat.Thumbnail = thumb       'thumbnail for all template

            ' Each successfully parsed file replaces the whole collection and header, so after
            ' LoadLibFiles cat holds only the last valid library read.
            cat.ListObjects = New Collection
            '
            'default\template.lmt
            'descriptive text
            'CSS text (obsolete)
            Do While (Not reader.EndOfStream)

                ' Each record is four lines: description, template path, thumbnail path, then one
                ' more line that ends the list when it is "}". For example "Home",
                ' "default\a.lmt", "default\a.bmp", "x" gives Description "Home" with both paths
                ' made absolute against apppath.
                t = New LibTemplate

                l = reader.ReadLine.Trim
                If (l = "}") Then Exit Do   'end of file
                t.Description = l
                If t.Description = "NULL" Then t.Description = ""        'old format file - obsolete

                t.Filename = lmutil.FileToAbsolutePath(apppath, reader.ReadLine.Trim)
                ' A failed thumbnail read is swallowed so the template is still added, with Thumb
                ' left Nothing.
                Try
                    t.Thumb = lmutil.FileToAbsolutePath(apppath, reader.ReadLine.Trim)
                Catch ex As Exception
                    'no thumb
                End Try

                cat.ListObjects.Add(t)
                ' The record is already added before this fourth line is read, so a file ending
                ' here keeps its last template.
                Try
                    l = reader.ReadLine.Trim
                    If (l = "}") Then Exit Do   'end of file
                Catch ex As Exception
                    Exit Do        'error - end of file
                End Try
            Loop
        Catch ex As Exception
            'error
        End Try
        '
        reader.Close()
    End Sub
    ''' <summary>
    ''' default.lml is parsed first, so any other valid library parsed after it replaces its
    ''' templates in cat.
    ''' </summary>
    Private Sub LoadLibFiles()
        LoadFile(apppath & "Lib\default.lml")

        Try
            For Each libfilename As String In System.IO.Directory.GetFiles(apppath & "Lib\", "*.lml")
                ' The name test is case-insensitive and matches any name ending in default.lml, so
                ' such files are skipped here too. A missing Lib folder makes GetFiles throw, and
                ' the Catch leaves only what default.lml gave.
                If Not libfilename.ToLower.EndsWith("default.lml") Then LoadFile(libfilename)
            Next
        Catch ex As Exception
            'no file
        End Try
    End Sub

    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCancel.Click
        'Aborted, so save the windows state
        SaveWindowState()
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub butOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOK.Click

        ' Enter or double-click can reach this with nothing selected, so the count is checked
        ' again here.
        If ListBox1.SelectedIndices.Count <> 1 Then
            MsgBox(m_ResMan.GetString("RES_MUST_SINGLE_SEL"), MsgBoxStyle.Exclamation, m_ResMan.GetString("RES_ERROR"))
            Exit Sub
        End If

        SaveWindowState()

        Dim t As LibTemplate
        t = ListBox1.SelectedItem
        ' A fresh object receives only Filename and Description; Thumb is not copied.
        selectedTemplate = New LibTemplate
        selectedTemplate.Filename = t.Filename
        selectedTemplate.Description = t.Description
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub ListBoxCategories_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        UpdateListView()
    End Sub

    Private Sub ListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If ListBox1.SelectedItems.Count = 0 Then Exit Sub
        CheckControlContext()
    End Sub
    ''' <summary>
    ''' Escape and Enter go to the button handlers whichever control has focus; returning True keeps
    ''' the key from further processing.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Windows.Forms.Keys.Escape Then
            butCancel_Click(Nothing, Nothing)
            Return True
        End If

        If keyData = Windows.Forms.Keys.Enter Then
            butOK_Click(Nothing, Nothing)
            Return True
        End If

        Return MyBase.ProcessDialogKey(keyData)
    End Function
#Region "Load / save window state"

    Dim m_loadingReg As Boolean = False
    Public Function SaveWindowState()
        If m_kernel Is Nothing Then Exit Function
        ' Set while LoadWindowState assigns Width and Height, whose SizeChanged events would
        ' otherwise write half-restored values back.
        If m_loadingReg Then Exit Function

        Dim regkey_base As String
        Dim myKey As Microsoft.Win32.RegistryKey
        '
        m_kernel.GetRegKeyBase(regkey_base)
        regkey_base = regkey_base & "Environnement\LibMenuTemplate"
        myKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regkey_base, True)
        If myKey Is Nothing Then
            myKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(regkey_base)
            If myKey Is Nothing Then
                Exit Function
            End If
        End If

        ' Manual is stored so that the saved Location is used on the next load instead of
        ' centering.
        myKey.SetValue("StartPosition", CInt(FormStartPosition.Manual)) 'position manual to permit loading
        myKey.SetValue("WindowState", CInt(Me.WindowState))
        ' Bounds are kept only in the normal state, so after maximizing, the last normal size and
        ' place remain stored.
        If WindowState = FormWindowState.Normal Then
            myKey.SetValue("Width", Me.Width)
            myKey.SetValue("Height", Me.Height)
            myKey.SetValue("X", Me.Location.X)
            myKey.SetValue("Y", Me.Location.Y)
        End If
        myKey.Close()

    End Function
    Public Function LoadWindowState()
        If m_kernel Is Nothing Then Exit Function

        m_loadingReg = True
        Dim regkey_base As String
        Dim myKey As Microsoft.Win32.RegistryKey
        m_kernel.GetRegKeyBase(regkey_base)

        regkey_base = regkey_base & "Environnement\LibMenuTemplate"
        myKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regkey_base, True)
        ' With no stored key the dialog centers on its parent; every GetValue below then falls
        ' back to its default, and the current size and location stay unchanged.
        If myKey Is Nothing Then
            Me.StartPosition = FormStartPosition.CenterParent
            myKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(regkey_base)
            If myKey Is Nothing Then
                m_loadingReg = False
                Exit Function
            End If
        End If

        'Valeur par défaut
        Me.StartPosition = CType(myKey.GetValue("StartPosition", FormStartPosition.CenterParent), _
                Integer)
        Me.Width = CType(myKey.GetValue("Width", Me.Width), _
            Integer)
        Me.Height = CType(myKey.GetValue("Height", Me.Height), _
            Integer)
        Me.Location = New Point( _
            CType(myKey.GetValue("X", Me.Location.X), Integer), _
            CType(myKey.GetValue("Y", Me.Location.Y), Integer))
        ' Applied after the bounds so that a maximized window still keeps the stored normal bounds
        ' for restore.
        Me.WindowState = CType(myKey.GetValue("WindowState", _
                FormWindowState.Normal), Integer)
        myKey.Close()
        m_loadingReg = False
    End Function

#End Region

    Private Sub FormSelectMenu_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        'Saving Window state
        SaveWindowState()
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        butOK_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Draws one row: a 300 by 100 window-colored box inset 5 pixels, a thumbnail, and the
    ''' description at x+325, y+40. An index of -1 occurs for an empty list, so only the background
    ''' is drawn.
    ''' </summary>
    Private Sub ListBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        e.DrawBackground()
        If e.Index < 0 Then Exit Sub
        Dim elem As LibTemplate
        elem = CType(ListBox1.Items(e.Index), LibTemplate)

        e.Graphics.FillRectangle(SystemBrushes.Window, New Rectangle(e.Bounds.X + 5, e.Bounds.Y + 5, 300, 100))

        If IO.File.Exists(elem.Thumb) Then
            Dim bmp As New Bitmap(elem.Thumb)
            ' The image is centered in a 110-pixel band; an 80-pixel-high thumbnail gets
            ' (110-80)/2 = 15 pixels of offset. The template's own thumbnail wins over the library
            ' thumbnail.
            e.Graphics.DrawImage(bmp, New Point(e.Bounds.X + 5, e.Bounds.Y + ((110 - bmp.Height) / 2)))
            ' Disposing releases the file the Bitmap was loaded from before the next redraw.
            bmp.Dispose()
        ElseIf IO.File.Exists(cat.Thumbnail) Then
            Dim bmp As New Bitmap(cat.Thumbnail)
            e.Graphics.DrawImage(bmp, New Point(e.Bounds.X + 5, e.Bounds.Y + ((110 - bmp.Height) / 2)))
            bmp.Dispose()
        End If

        ' Selected rows get white text to stand out on the highlight background drawn by
        ' DrawBackground.
        If (e.State And DrawItemState.Selected) Then
            e.Graphics.DrawString(elem.Description, ListBox1.Font, Brushes.White, e.Bounds.X + 325, e.Bounds.Y + 40)
        Else
            e.Graphics.DrawString(elem.Description, ListBox1.Font, Brushes.Black, e.Bounds.X + 325, e.Bounds.Y + 40)
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' When the selection is cleared the button state is left as it was; butOK_Click still
        ' rejects that case.
        If ListBox1.SelectedItems.Count = 0 Then Exit Sub
        CheckControlContext()
    End Sub
End Class
