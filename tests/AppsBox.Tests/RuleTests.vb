''' <summary>The rules and error paths that the jobs rest on.</summary>
Public Class RuleTests

    <Fact>
    Public Sub HomeButtons_RefuseWithNothingToWorkOn()
        ' An empty categories file and an empty DB_Apps, so there is neither a category nor an
        ' app.
        Seed({})
        Dim shown As New List(Of List(Of String))
        WithHome(Sub(home)
                     ' Each button shows a modal box that blocks its PerformClick, so a fresh
                     ' AnswerMessage is registered before each click, and the flattened messages
                     ' keep the buttons' order.
                     For Each button In {home.CmdNewApp, home.CmdModApp, home.CmdRemoveApp}
                         shown.Add(AnswerMessage())
                         button.PerformClick()
                     Next
                 End Sub)
        Assert.Equal({"No category created!", "No app selected!", "No app selected!"}, shown.SelectMany(Function(messages) messages))
    End Sub

    <Fact>
    Public Sub EditAndRemoveApp_RefuseWithNoIconFocused()
        ' One app is present but none is focused, so a focused icon is what these buttons are
        ' expected to need; the row must stay unchanged.
        Seed({"Games"}, {"Solitaire", "/x/sol", "", 0})
        Dim shown As New List(Of List(Of String))
        WithHome(Sub(home)
                     For Each button In {home.CmdModApp, home.CmdRemoveApp}
                         shown.Add(AnswerMessage())
                         button.PerformClick()
                     Next
                 End Sub)
        Assert.Equal({"No app selected!", "No app selected!"}, shown.SelectMany(Function(messages) messages))
        Assert.Equal({"Solitaire|/x/sol||0"}, Rows())
    End Sub

    <Fact>
    Public Sub AddApp_WithAnEmptyFieldOrAnInvalidImageStoresNothing()
        Seed({"Games"})
        Dim shown As List(Of String) = Nothing
        WithHome(Sub(home)
                     AnswerDialog(Of Form_NewApp)(
                            Sub(dialog)
                                dialog.Txt_Name.Text = "Shell"
                                dialog.Txt_PathFile.Text = "/bin/sh"
                                ' With the image field still empty, the first click is expected to
                                ' give "Fill all fields".
                                shown = AnswerMessage()
                                dialog.Cmd_Add.PerformClick()
                                ' A path that does not exist is expected to give "Invalid image!"
                                ' on adding.
                                dialog.Txt_PathImage.Text = "/nowhere/shell.png"
                                Dim invalid = AnswerMessage()
                                dialog.Cmd_Add.PerformClick()
                                ' Safe to read only now: the click returned after the box was
                                ' answered, which is when the answer action filled the list.
                                shown.AddRange(invalid)
                                dialog.Close()
                            End Sub)
                     home.CmdNewApp.PerformClick()
                     Assert.Empty(home.ListView1.Items)
                 End Sub)
        Assert.Equal({"Fill all fields", "Invalid image!"}, shown)
        Assert.Empty(Rows())
    End Sub

    <Fact>
    Public Sub EditApp_RefusesAFileThatIsNotAnImage()
        Seed({"Games"}, {"Solitaire", "/x/sol", "", 0})
        Dim shown As List(Of String) = Nothing
        WithHome(Sub(home)
                     home.ListView1.Items(0).Focused = True
                     AnswerDialog(Of Form_NewApp)(
                            Sub(dialog)
                                ' This file exists but is not an image, so existing alone is not
                                ' expected to be enough.
                                dialog.Txt_PathImage.Text = IO.Path.Combine(Folder, "categories.infox")
                                shown = AnswerMessage()
                                dialog.Cmd_Add.PerformClick()
                                dialog.Close()
                            End Sub)
                     home.CmdModApp.PerformClick()
                 End Sub)
        Assert.Equal({"Invalid image!"}, shown)
        Assert.Equal({"Solitaire|/x/sol||0"}, Rows())
    End Sub

    ''' <summary>The colour at the middle of an app's icon.</summary>
    Private Shared Function IconColour(home As Home, name As String) As Color
        Dim item = home.ListView1.Items.Cast(Of ListViewItem)().Single(Function(candidate) candidate.Text = name)
        ' (24, 24) is the middle of a 48×48 icon, and ImageIndex picks the item's image from
        ' ImageList1.
        Return DirectCast(home.ImageList1.Images(item.ImageIndex), Bitmap).GetPixel(24, 24)
    End Function

    <Fact>
    Public Sub Icons_ComeFromTheImageThenIconsFolderThenDefault()
        Dim image As String = IO.Path.Combine(Folder, "red.png")
        Using red As New Bitmap(48, 48)
            Graphics.FromImage(red).Clear(Color.Red)
            red.Save(image)
            ' The same bitmap is reused, cleared to blue and saved into the icons folder under the
            ' name blue.png.
            Graphics.FromImage(red).Clear(Color.Blue)
            red.Save(IO.Path.Combine(Folder, "icons", "blue.png"))
        End Using
        ' Own points to an existing file, so it is expected in red. Named's path does not exist
        ' here, but blue.png is in the icons folder, so it is expected in blue. Other matches
        ' neither, so the default icon is expected, with a transparent middle pixel (alpha 0).
        Seed({"Games"}, {"Own", "/x/own", image, 0}, {"Named", "/x/named", "C:\pics\blue.png", 0}, {"Other", "/x/other", "C:\pics\none.png", 0})
        WithHome(Sub(home)
                     Assert.Equal(Color.Red.ToArgb(), IconColour(home, "Own").ToArgb())
                     Assert.Equal(Color.Blue.ToArgb(), IconColour(home, "Named").ToArgb())
                     Assert.Equal(0, IconColour(home, "Other").A)
                 End Sub)
    End Sub

End Class
