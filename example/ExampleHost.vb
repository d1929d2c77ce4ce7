' The example host: does the web-page creator's part for the menu-system plug-in. It makes a kernel
' and a menu system (stand-ins), embeds TabMenuSystem, shows NETComClass in a property grid, and
' opens the plug-in's dialog late-bound, as the host does.
Imports LMHypKernelWrp9
Imports LMHypMenuSystemWRP9

Module ExampleHost

    Sub Main()
        ' folder ends with a backslash, so FileToAbsolutePath can join "Scene\" and "Lib\blue.lmt"
        ' by plain concatenation; for a program folder of C:\App the template path becomes
        ' C:\App\Lib\blue.lmt.
        Dim folder As String = New IO.FileInfo(Application.ExecutablePath).Directory.FullName & "\"
        Dim util As New LMUtilCOM9.CLMUtil
        ' GadgetIDs and GadgetTitles are parallel arrays: id 1 pairs with "Clock" and id 2 with
        ' "Weather".
        Dim kernel As New CLMKernel With {.ScnPath = util.FileToAbsolutePath(folder, "Scene\"),
                                          .GadgetIDs = {1, 2}, .GadgetTitles = {"Clock", "Weather"}}
        Dim menusystem As New CLMMenuSystem(kernel) With {.Width = 400, .Height = 24, .frameStyle = 1, .frameWidth = 1, .frameColor = "#336699"}
        ' Products gets two sub-items. The menu then has four top-level items (Home, Products,
        ' Contact, Clock) and one sub-level.
        Dim products As CLMMenuItem = Item("Products", "products.pag", "")
        products.SubItems.Add(Item("Software", "http://example.org/software", ""))
        products.SubItems.Add(Item("Books", "books.pag", ""))
        menusystem.Items.Add(Item("Home", "home.pag", "#ANCHOR_top"))
        menusystem.Items.Add(products)
        menusystem.Items.Add(Item("Contact", "mailto:info@example.org", ""))
        Dim clock As CLMMenuItem = Item("Clock", "GADGET", "")
        ' The clock item's branch carries GadgetID 1, the first id given to the kernel above.
        clock.branch.GadgetID = 1
        menusystem.Items.Add(clock)
        ' LoadTemplate reads the file with File.ReadAllLines, which throws if Lib\blue.lmt is
        ' missing, so that file must exist beside the program.
        menusystem.LoadTemplate(util.FileToAbsolutePath(folder, "Lib\blue.lmt"))

        Dim main As New Form With {.Text = "Example host - menu system", .ClientSize = New Size(980, 560)}
        Dim tab As New LMWebCreatorMenuSystemRes9.TabMenuSystem(menusystem, "en-US") With {.Dock = DockStyle.Fill}
        Dim grid As New PropertyGrid With {.Dock = DockStyle.Right, .Width = 340}
        Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36}
        Dim butDialog As New Button With {.Text = "Edit in the dialog...", .AutoSize = True}
        Dim lblResult As New Label With {.AutoSize = True, .Padding = New Padding(0, 8, 0, 0)}
        bottom.Controls.AddRange({butDialog, lblResult})
        ' tab comes first in the collection, so it is docked last and fills the space that the
        ' grid on the right and the bar at the bottom leave.
        main.Controls.AddRange({tab, grid, bottom})

        Dim props As New LMWebCreatorMenuSystemRes9.NETComClass
        props.Init(kernel, grid)
        props.SetObject(menusystem)

        AddHandler butDialog.Click,
            Sub()
                ' Late binding: plugin is typed Object, so ModifyDialog is resolved at run time on
                ' a new instance created from the COM registration, separate from props.
                Dim plugin As Object = CreateObject("LMWebCreatorMenuSystemRes9.NETComClass")
                Dim ok As Boolean = plugin.ModifyDialog(menusystem, "en-US")
                ' With no items added or removed, this reports 4 top-level items.
                lblResult.Text = "ModifyDialog returned " & ok & "; the menu has " & menusystem.Items.Count & " top-level items."
                If ok Then
                    ' The host shows the modified menu system again.
                    tab.Dispose()
                    tab = New LMWebCreatorMenuSystemRes9.TabMenuSystem(menusystem, "en-US") With {.Dock = DockStyle.Fill}
                    main.Controls.Add(tab)
                    tab.SendToBack()
                End If
            End Sub
        Application.Run(main)
    End Sub

    ''' <summary>
    ''' Builds an item with no sub-items. The link and the parameter go into the item's branch, and
    ''' "" means no parameter.
    ''' </summary>
    Private Function Item(ByVal caption As String, ByVal link As String, ByVal parameter As String) As CLMMenuItem
        Dim mi As New CLMMenuItem With {.caption = caption}
        mi.branch.LinkTo = link
        mi.branch.Parameter = parameter
        Return mi
    End Function

End Module
