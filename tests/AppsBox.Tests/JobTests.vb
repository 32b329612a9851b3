''' <summary>One test a job of the program, each through the forms as the program joins them.</summary>
Public Class JobTests

    ''' <summary>
    ''' Returns the group headers in the order the ListView holds them, so AssertCategories checks
    ''' their order and not only which names are there.
    ''' </summary>
    Private Shared Function Headers(home As Home) As String()
        Return home.ListView1.Groups.Cast(Of ListViewGroup)().Select(Function(group) group.Header).ToArray()
    End Function

    ''' <summary>
    ''' Single throws when no item or more than one item has this text, so a missing or duplicated
    ''' app name fails here instead of giving some other item's header.
    ''' </summary>
    Private Shared Function GroupOf(home As Home, name As String) As String
        Return home.ListView1.Items.Cast(Of ListViewItem)().Single(Function(item) item.Text = name).Group.Header
    End Function

    ''' <summary>The categories agree in categories.infox, in Home's list and in its groups.</summary>
    Private Shared Sub AssertCategories(home As Home, ParamArray names() As String)
        ' The file is expected to be exactly the names joined by CRLF with no line break at the
        ' end, the same form Seed writes, so any extra trailing newline or LF-only ending fails.
        Assert.Equal(String.Join(vbCrLf, names), IO.File.ReadAllText(IO.Path.Combine(Folder, "categories.infox")))
        ' Order matters in these sequence comparisons because an app's Category column holds a
        ' zero-based position in this list, so the file line, the list entry and the group header
        ' must all agree on each index.
        Assert.Equal(names, home.List_Cat.Items.Cast(Of String)())
        Assert.Equal(names, Headers(home))
    End Sub

    <Fact>
    Public Sub Start_ShowsEachAppUnderItsCategory()
        ' Category is a zero-based index into the seeded names, so 0 is Games and 1 is Tools,
        ' which is why Editor is expected in the Tools group.
        Seed({"Games", "Tools"}, {"Solitaire", "/x/sol", "", 0}, {"Editor", "/x/ed", "", 1})
        WithHome(Sub(home)
                     AssertCategories(home, "Games", "Tools")
                     Assert.Equal("Tools", GroupOf(home, "Editor"))
                     Assert.Equal(FormWindowState.Maximized, home.WindowState)
                     ' Scaled to the 1440x900 screen from 1280x800: (12, 100) * 1.125.
                     Assert.Equal(New Point(14, 112), home.ListView1.Location)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AddApp_StoresItUnderTheChosenCategory()
        ' No apps are seeded, so Rows holds exactly the one row that the dialog adds.
        Seed({"Games", "Tools"})
        ' A real image file from the output folder, since a path that does not exist is refused
        ' with "Invalid image!" when adding.
        Dim image As String = IO.Path.Combine(Folder, "icons", "default.png")
        Dim box As Point
        WithHome(Sub(home)
                     ' The answer is registered before the click because the dialog is modal:
                     ' PerformClick on CmdNewApp does not return until the dialog closes, and the
                     ' waiting thread from Answer is what fills it and presses Cmd_Add.
                     AnswerDialog(Of Form_NewApp)(
                            Sub(dialog)
                                ' The location is only recorded here and checked after WithHome
                                ' returns, because an assertion failing in this action runs
                                ' through BeginInvoke and would never reach WithHome's failure.
                                box = dialog.GroupBox1.Location
                                dialog.Txt_Name.Text = "Shell"
                                dialog.Txt_PathFile.Text = "/bin/sh"
                                dialog.Txt_PathImage.Text = image
                                ' Index 1 is Tools, so the stored row is expected to end in
                                ' Category 1.
                                dialog.CmbCat.SelectedIndex = 1
                                dialog.Cmd_Add.PerformClick()
                            End Sub)
                     home.CmdNewApp.PerformClick()
                     Assert.True(home.Enabled)
                     ' Path_image is expected to be stored as the full path that was typed, and
                     ' Category as the chosen index.
                     Assert.Equal({"Shell|/bin/sh|" & image & "|1"}, Rows())
                     Assert.Equal("Tools", GroupOf(home, "Shell"))
                 End Sub)
        Assert.Equal(New Point(14, 14), box)
    End Sub

    <Fact>
    Public Sub EditApp_ChangesTheFocusedAppAndRebuildsTheList()
        Seed({"Games", "Tools"}, {"Solitaire", "/x/sol", "", 0}, {"Editor", "/x/ed", "", 1})
        Dim filled As String = Nothing
        WithHome(Sub(home)
                     ' The edit acts on the focused item; Items(0) is Solitaire, the first row
                     ' inserted.
                     home.ListView1.Items(0).Focused = True
                     AnswerDialog(Of Form_NewApp)(
                            Sub(dialog)
                                ' Records what the dialog shows before anything is changed: it is
                                ' expected to open filled with the focused app's name, file and
                                ' category name, with index 0 shown as Games.
                                filled = dialog.Txt_Name.Text & "|" & dialog.Txt_PathFile.Text & "|" & dialog.CmbCat.Text
                                dialog.Txt_Name.Text = "Cards"
                                ' This path does not exist, yet the expected row below stores it
                                ' as typed, so the edit is expected to accept it.
                                dialog.Txt_PathImage.Text = "/nowhere/cards.png"
                                dialog.CmbCat.SelectedIndex = 1
                                dialog.Cmd_Add.PerformClick()
                            End Sub)
                     home.CmdModApp.PerformClick()
                     Assert.Equal("Solitaire|/x/sol|Games", filled)
                     ' Path_file keeps its old value, Solitaire's row keeps its place first in ID
                     ' order, and Editor's row is left as it was.
                     Assert.Equal({"Cards|/x/sol|/nowhere/cards.png|1", "Editor|/x/ed||1"}, Rows())
                     Assert.Equal({"Cards", "Editor"}, home.ListView1.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text))
                     Assert.Equal("Tools", GroupOf(home, "Cards"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub RemoveApp_DeletesTheFocusedApp()
        Seed({"Games"}, {"Solitaire", "/x/sol", "", 0}, {"Chess", "/x/chess", "", 0})
        WithHome(Sub(home)
                     home.ListView1.Items(0).Focused = True
                     ' No answer is registered, so the removal is expected to happen without any
                     ' message box; a modal box would hold the forms' thread until WithHome's
                     ' 30-second timeout.
                     home.CmdRemoveApp.PerformClick()
                     Assert.Equal({"Chess|/x/chess||0"}, Rows())
                     Assert.Equal("Chess", home.ListView1.Items.Cast(Of ListViewItem)().Single().Text)
                 End Sub)
    End Sub

    ''' <summary>
    ''' chmod from libc makes the written script executable; &amp;O755 is octal 755, read, write and
    ''' execute for the owner and read and execute for everyone else. Its result is ignored.
    ''' </summary>
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function chmod(path As String, mode As Integer) As Integer
    End Function

    <Fact>
    Public Sub LaunchApp_StartsTheFileOfTheDoubleClickedIcon()
        Dim marker As String = IO.Path.Combine(Folder, "launched")
        Dim script As String = IO.Path.Combine(Folder, "launch.sh")
        ' Deleted first so that a marker left by an earlier run cannot pass the test; File.Delete
        ' does not throw when the file is absent.
        IO.File.Delete(marker)
        ' Lines end in LF only, since a CR would become part of the interpreter name on the first
        ' line and of the marker path.
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
        chmod(script, &O755)
        Seed({"Games"}, {"Launcher", script, "", 0})
        WithHome(Sub(home)
                     home.ListView1.Items(0).Focused = True
                     ' OnDoubleClick is protected, so it is called by reflection to raise the
                     ' ListView's DoubleClick as a real double click would, with no mouse input.
                     GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(home.ListView1, {EventArgs.Empty})
                 End Sub)
        ' The script runs in its own process, so the marker is polled for up to 50 × 100 ms = 5
        ' seconds, after WithHome so that the forms' thread is free.
        For attempt = 1 To 50
            If IO.File.Exists(marker) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(IO.File.Exists(marker))
    End Sub

    <Fact>
    Public Sub AddCategory_AppendsItEverywhere()
        Seed({"Games", "Tools"})
        WithHome(Sub(home)
                     AnswerDialog(Of FrmNewCat)(
                            Sub(dialog)
                                dialog.TxtNewCat.Text = "Media"
                                dialog.Cmd_NewCat.PerformClick()
                            End Sub)
                     home.Cmd_NewCat.PerformClick()
                     AssertCategories(home, "Games", "Tools", "Media")
                 End Sub)
    End Sub

    <Fact>
    Public Sub RenameCategory_RenamesItEverywhere()
        Seed({"Games", "Tools", "Office"})
        WithHome(Sub(home)
                     AnswerDialog(Of FrmNewCat)(
                            Sub(dialog)
                                dialog.List_Cat.SelectedIndex = 1
                                ' Registered inside this action, before the click, because the
                                ' input box is modal as well and CmdModCat's click does not return
                                ' until it is answered; the waiter finds the box by its title.
                                AnswerInput("Edit category ...", "Utilities")
                                dialog.CmdModCat.PerformClick()
                            End Sub)
                     home.Cmd_NewCat.PerformClick()
                     AssertCategories(home, "Games", "Utilities", "Office")
                 End Sub)
    End Sub

    <Fact>
    Public Sub RemoveCategory_DeletesItsAppsAndKeepsTheLaterAppsInTheirCategory()
        ' Solitaire is in 0 (Games), Editor in 1 (Tools) and Calc in 2 (Office). Removing index 1
        ' is expected to delete Editor and to move Calc's stored index from 2 to 1, which is
        ' Office in the shortened list.
        Seed({"Games", "Tools", "Office"}, {"Solitaire", "/x/sol", "", 0}, {"Editor", "/x/ed", "", 1}, {"Calc", "/x/calc", "", 2})
        WithHome(Sub(home)
                     AnswerDialog(Of FrmNewCat)(
                            Sub(dialog)
                                dialog.List_Cat.SelectedIndex = 1
                                dialog.CmdRemoveCat.PerformClick()
                            End Sub)
                     home.Cmd_NewCat.PerformClick()
                     AssertCategories(home, "Games", "Office")
                     Assert.Equal({"Solitaire|/x/sol||0", "Calc|/x/calc||1"}, Rows())
                     Assert.Equal("Office", GroupOf(home, "Calc"))
                 End Sub)
        ' After a restart too.
        WithHome(Sub(home) Assert.Equal("Office", GroupOf(home, "Calc")))
    End Sub

    <Fact>
    Public Sub About_OpensTheAboutWindow()
        Seed({"Games"})
        Dim shown As String = Nothing
        WithHome(Sub(home)
                     AnswerDialog(Of FrmAbout)(
                            Sub(dialog)
                                shown = dialog.LblApp.Text
                                ' Closing the modal About window lets the PerformClick on the menu
                                ' item return.
                                dialog.Close()
                            End Sub)
                     home.AboutToolStripMenuItem.PerformClick()
                 End Sub)
        Assert.Equal("AppsBox 1.0", shown)
    End Sub

    <Fact>
    Public Sub CheckLatestVersion_ShowsTheServedVersion()
        Seed({"Games"})
        ' The update server's stand-in serves this test's own file, reached as the HTTP proxy.
        Dim served As String = IO.Path.Combine(Folder, "served")
        ' UpdateServer strips the leading slash from the request path and combines it with this
        ' root, so the URL path /appsbox/checkforupdates.txt reaches this file.
        IO.Directory.CreateDirectory(IO.Path.Combine(served, "appsbox"))
        ' The served line "AppsBox version: 2.5<br>" is expected to be shown as "Latest version:
        ' 2.5".
        IO.File.WriteAllText(IO.Path.Combine(served, "appsbox", "checkforupdates.txt"), "AppsBox version: 2.5<br>")
        ' UpdateServer.Main loops forever, so it runs on a background thread that does not keep
        ' the process alive.
        Dim server As New Threading.Thread(Sub() UpdateServer.Main({served})) With {.IsBackground = True}
        server.Start()
        Dim offline As List(Of String) = Nothing
        Dim shown As List(Of String) = Nothing
        WithHome(Sub(home)
                     AnswerDialog(Of FrmAbout)(
                            Sub(dialog)
                                ' Through a proxy port where nothing listens, the failure is shown.
                                Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
                                ' Each AnswerMessage answers one message box, so a new one is
                                ' registered before each click.
                                offline = AnswerMessage()
                                dialog.CmdChkVer.PerformClick()
                                Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & UpdateServer.Port)
                                shown = AnswerMessage()
                                dialog.CmdChkVer.PerformClick()
                                dialog.Close()
                            End Sub)
                     home.AboutToolStripMenuItem.PerformClick()
                 End Sub)
        ' Only the number of messages is checked for the failure, not their text.
        Assert.Single(offline)
        Assert.Equal({"Latest version: 2.5"}, shown)
    End Sub

End Class
