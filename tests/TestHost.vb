Imports System.IO
Imports System.Reflection

' Windows Forms wants one thread: every test runs on the same STA thread.
<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>Each test starts with no window open, in the host's language.</summary>
Public MustInherit Class PluginTest
    <TearDown>
    Public Sub CloseWindowsAndRestoreCulture()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Close()
        Next
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en-US")
    End Sub
End Class

''' <summary>What the host does around the plug-in in these tests, and ways to press keys and answer dialogs.</summary>
Public Module TestHost

    Public ReadOnly Strings As New Resources.ResourceManager("LMWebCreatorMenuSystemRes9.strings", GetType(NETComClass).Assembly)

    ''' <summary>A kernel with a fresh scene folder and two gadgets.</summary>
    Public Function NewKernel() As CLMKernel
        Dim scene As String = Path.Combine(Path.GetTempPath(), "scene" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(scene)
        Return New CLMKernel With {.ScnPath = scene, .GadgetIDs = {3, 7}, .GadgetTitles = {"Clock", "Weather"}}
    End Function

    ''' <summary>Home (a .pag link with an anchor), Products with Books under it, Contact (mailto).</summary>
    Public Function NewMenu(Optional ByVal kernel As CLMKernel = Nothing) As CLMMenuSystem
        Dim m As New CLMMenuSystem(If(kernel, NewKernel()))
        m.Items.Add(Item("Home", "home.pag", "#ANCHOR_top"))
        m.Items.Add(Item("Products", "products.pag", ""))
        m.Items(1).SubItems.Add(Item("Books", "books.pag", ""))
        m.Items.Add(Item("Contact", "mailto:info@example.org", ""))
        Return m
    End Function

    Public Function Item(ByVal caption As String, ByVal link As String, ByVal parameter As String) As CLMMenuItem
        Dim mi As New CLMMenuItem With {.caption = caption}
        mi.branch.LinkTo = link
        mi.branch.Parameter = parameter
        Return mi
    End Function

    ''' <summary>A library template file outside any scene folder, loaded into the menu system.</summary>
    Public Sub LoadLibraryTemplate(ByVal m As CLMMenuSystem, Optional ByVal lines As String = "TemplateName=Library")
        Dim file As String = Path.Combine(Path.GetTempPath(), "lib" & Guid.NewGuid().ToString("N") & ".lmt")
        IO.File.WriteAllText(file, lines)
        m.LoadTemplate(file)
    End Sub

    ''' <summary>Hosts a TabMenuSystem in a shown window, as the host embeds it.</summary>
    Public Function ShowTab(ByVal m As CLMMenuSystem) As TabMenuSystem
        Dim host As New Form
        Dim tab As New TabMenuSystem(m, "en-US") With {.Dock = DockStyle.Fill}
        host.Controls.Add(tab)
        host.Show()
        Return tab
    End Function

    ''' <summary>Runs action on the next form of type T once the desktop has activated it, from inside its modal loop.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T), Optional ByVal typeName As String = Nothing)
        Dim timer As New Timer With {.Interval = 50}
        Dim activeTicks As Integer = 0
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is T AndAlso f Is Form.ActiveForm AndAlso (typeName Is Nothing OrElse f.GetType().Name.Contains(typeName)) Then
                        ' Active on two ticks running: its activation has been handled.
                        activeTicks += 1
                        If activeTicks < 2 Then Exit For
                        timer.Stop()
                        timer.Dispose()
                        action(CType(f, T))
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next message box; returns what it said through the given list.</summary>
    Public Sub AnswerMessageBox(ByVal answer As DialogResult, Optional ByVal said As List(Of String) = Nothing)
        WhenShown(Of Form)(
            Sub(f)
                If said IsNot Nothing Then said.Add(AllText(f))
                f.DialogResult = answer
            End Sub, "MessageBox")
    End Sub

    ''' <summary>The box's title, buttons and message (Mono draws the message itself, from a field).</summary>
    Private Function AllText(ByVal c As Control) As String
        Dim s As String = c.Text
        For Each field As FieldInfo In c.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            If field.FieldType Is GetType(String) Then s &= vbLf & CStr(field.GetValue(c))
        Next
        For Each child As Control In c.Controls
            s &= vbLf & child.Text
        Next
        Return s
    End Function

    ''' <summary>Lets a control handle a key as if it were typed.</summary>
    Public Sub PressKey(ByVal c As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(key)})
    End Sub

    Public Sub LeaveField(ByVal c As Control)
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks the tree entry shown with this text (under "": at the top level).</summary>
    Public Sub SelectNode(ByVal editor As UCItemEditor, ByVal text As String, Optional ByVal under As String = Nothing)
        Dim found As TreeNode = FindNode(editor.tvItems.Nodes, text, under)
        Assert.IsNotNull(found, "no tree entry " & text)
        editor.tvItems.SelectedNode = found
    End Sub

    Public Function FindNode(ByVal nodes As TreeNodeCollection, ByVal text As String, ByVal under As String) As TreeNode
        For Each tn As TreeNode In nodes
            If tn.Text = text AndAlso (under Is Nothing OrElse If(tn.Parent Is Nothing, "", tn.Parent.Text) = under) Then Return tn
            Dim inner As TreeNode = FindNode(tn.Nodes, text, under)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

End Module
