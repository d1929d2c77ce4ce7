Imports System.IO
Imports System.Reflection

''' <summary>Job 4: choosing a template from the library beside the running program.</summary>
Public Class LibraryTests
    Inherits PluginTest

    ''' <summary>
    ''' m_appPath ends in a backslash and is the base FileToAbsolutePath resolves library entries
    ''' against; m_lib is the Lib folder beside the executable, written before each test and removed
    ''' after it.
    ''' </summary>
    Private m_lib As String
    Private m_appPath As String

    <SetUp>
    Public Sub MakeLibrary()
        m_appPath = New FileInfo(Application.ExecutablePath).Directory.FullName & "\"
        m_lib = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "Lib")
        Directory.CreateDirectory(m_lib)
        File.WriteAllText(Path.Combine(m_lib, "blue.lmt"), "TemplateName=Blue")
        File.WriteAllText(Path.Combine(m_lib, "grey.lmt"), "TemplateName=Grey")
        ' Each MenuTemplates entry is a name, its .lmt file and a thumbnail, with an empty line
        ' between entries; only the two .lmt files are written, not the bitmaps.
        WriteLibrary("default.lml", "Description {", "Default library", "MenuTemplates", "", "Lib\lib.bmp", "}",
                     "MenuTemplates {", "Blue", "Lib\blue.lmt", "Lib\blue.bmp", "", "Grey", "Lib\grey.lmt", "Lib\grey.bmp", "}")
    End Sub

    <TearDown>
    Public Sub RemoveLibrary()
        ' The recursive delete also removes any .lml files a test added.
        Directory.Delete(m_lib, True)
    End Sub

    Private Sub WriteLibrary(ByVal name As String, ByVal ParamArray lines As String())
        File.WriteAllLines(Path.Combine(m_lib, name), lines)
    End Sub

    Private Function LibraryPath(ByVal relative As String) As String
        ' Expected paths are made with the same CLMUtil resolver and base, so the asserts hold
        ' wherever the executable runs.
        Return New LMUtilCOM9.CLMUtil().FileToAbsolutePath(m_appPath, relative)
    End Function

    Private Shared Sub PressDialogKey(ByVal f As Form, ByVal key As Keys)
        ' ProcessDialogKey is not public, so reflection invokes it on the FormSelectMenu as if the
        ' key reached the dialog.
        GetType(FormSelectMenu).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {key})
    End Sub

    <Test>
    Public Sub TheDialogListsTheLibraryAndLoadsTheChoice()
        Dim k As CLMKernel = NewKernel()
        Dim m As CLMMenuSystem = NewMenu(k)
        ' Set before the dialog opens, so what it stores lands under this test key, which the end
        ' of the test reads.
        k.RegKeyBase = "Software\MenuSystemTests\"
        m.LoadTemplate(LibraryPath("Lib\blue.lmt"))
        Dim f As New FormMenuSystem2(m, "en-US")
        f.Show()

        Dim listed As New List(Of String)
        Dim said As New List(Of String)
        WhenShown(Of FormSelectMenu)(
            Sub(s)
                ' With nothing selected, Enter brings up the single-selection message, answered
                ' OK; Escape then closes with no choice, so the template text stays Blue.
                s.ListBox1.SelectedIndex = -1
                AnswerMessageBox(DialogResult.OK, said)
                PressDialogKey(s, Keys.Enter)
                PressDialogKey(s, Keys.Escape)
            End Sub)
        f.btnSelFromLib.PerformClick()
        StringAssert.Contains(Strings.GetString("RES_MUST_SINGLE_SEL"), said(0))
        Assert.AreEqual("Blue", f.txtTemplate.Text)

        WhenShown(Of FormSelectMenu)(
            Sub(s)
                For Each t As FormSelectMenu.LibTemplate In s.ListBox1.Items
                    listed.Add(t.Text)
                Next
                ' The selected item is added after the whole list, which shows the current
                ' template Blue is preselected.
                listed.Add(CType(s.ListBox1.SelectedItem, FormSelectMenu.LibTemplate).Text)
                ' Index 1 is Grey, the second entry of default.lml.
                s.ListBox1.SelectedIndex = 1
                s.butOK.PerformClick()
            End Sub)
        f.btnSelFromLib.PerformClick()
        Assert.AreEqual({"Blue", "Grey", "Blue"}, listed.ToArray())
        Dim t2 As CLMMenuTemplate = Nothing
        m.GetTemplate(t2)
        Assert.AreEqual("Grey", t2.TemplateName)
        Assert.AreEqual("Grey", f.txtTemplate.Text)
        ' The key under RegKeyBase holds a Width value after the dialog closes.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(k.RegKeyBase & "Environnement\LibMenuTemplate")
            Assert.IsNotNull(key.GetValue("Width"))
        End Using
    End Sub

    <Test>
    Public Sub LibraryFilesAreReadByTheirRules()
        ' another.lml has no Description block; mine.lml marks itself Read_Write Removable and
        ' gives its last entry no thumbnail line.
        WriteLibrary("another.lml", "Not a library", "Other")
        WriteLibrary("mine.lml", "Description {", "My library", "MenuTemplates", "Read_Write Removable", "}", "",
                     "MenuTemplates {", "NULL", "Lib\grey.lmt", "Lib\grey.bmp", "", "Last", "Lib\last.lmt")
        Dim f As New FormMenuSystem2(NewMenu(), "en-US")
        f.Show()
        Dim shown As FormSelectMenu = Nothing
        Dim templates As New List(Of FormSelectMenu.LibTemplate)
        WhenShown(Of FormSelectMenu)(
            Sub(s)
                shown = s
                templates.AddRange(s.ListBox1.Items.Cast(Of FormSelectMenu.LibTemplate))
                ' OK is disabled when the dialog first shows here.
                Assert.IsFalse(s.butOK.Enabled)
                s.butCancel.PerformClick()
            End Sub)
        f.btnSelFromLib.PerformClick()
        Assert.AreEqual("My library", shown.cat.name)
        Assert.IsFalse(shown.cat.read_only)
        Assert.IsTrue(shown.cat.removable)
        Assert.AreEqual(LibraryPath("NULL"), shown.cat.Thumbnail)
        Assert.AreEqual(2, templates.Count)
        Assert.AreEqual({"", LibraryPath("Lib\grey.lmt")}, {templates(0).Description, templates(0).Filename})
        Assert.AreEqual("Last", templates(1).Description)
        ' A missing thumbnail line leaves Thumb as Nothing instead of failing the read.
        Assert.IsNull(templates(1).Thumb)

        ' The dialog is opened again on the same form, and the listed descriptions are then those
        ' of mine.lml.
        File.Delete(Path.Combine(m_lib, "default.lml"))
        templates.Clear()
        WhenShown(Of FormSelectMenu)(
            Sub(s)
                templates.AddRange(s.ListBox1.Items.Cast(Of FormSelectMenu.LibTemplate))
                s.butCancel.PerformClick()
            End Sub)
        f.btnSelFromLib.PerformClick()
        Assert.AreEqual({"", "Last"}, templates.Select(Function(t) t.Description).ToArray(), "a library without default.lml")
    End Sub

End Class
