' Lets the user add an application entry (name, file to launch, icon and category) or edit the
' selected one, depending on the shared modapp flag, and stores it in the DB_Apps table of the
' data.mdb Access file under the startup folder. Load fills the category choices from Home and, in
' edit mode, prefills the fields from the Home grid row that matches the focused list item. On
' confirm, the icon is checked, the record is written through OleDb and REFRESHLIST is called.
' Home's list view and image list are then updated: one item is appended for a new app, or the
' whole list is rebuilt from the grid after an edit.
Imports System.IO

Public Class Form_NewApp
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Cancelling the dialog leaves the current path untouched.
        If OpenFileDialog_File.ShowDialog = Windows.Forms.DialogResult.OK Then
            Txt_PathFile.Text = OpenFileDialog_File.FileName
        Else
            Return
        End If
    End Sub

    Private Sub Form_NewApp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Form_NewApp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form stays hidden while its fields are filled and scaled, then is shown.
        Me.Visible = False
        For index = 0 To Home.List_Cat.Items.Count - 1
            CmbCat.Items.Add(Home.List_Cat.Items.Item(index).ToString)
        Next index
        ' The first category is preselected; in edit mode it is replaced by the stored one.
        CmbCat.SelectedIndex = 0
        If modapp = True Then
            Me.Text = "Edit app..."
            Cmd_Add.Text = "Change"
            ' The focused list item's index is used as the row of Home.Table_Home, so the list and
            ' the grid must stay in the same order; grid columns are 1 name, 2 file path, 3 image
            ' path and 4 category index.
            Txt_Name.Text = Home.Table_Home.Item(1, Home.ListView1.FocusedItem.Index).Value.ToString
            Txt_PathFile.Text = Home.Table_Home.Item(2, Home.ListView1.FocusedItem.Index).Value.ToString
            Txt_PathImage.Text = Home.Table_Home.Item(3, Home.ListView1.FocusedItem.Index).Value.ToString
            ' The category is stored as the combo index, which follows List_Cat order and is also
            ' used as the list view group index.
            CmbCat.SelectedIndex = CInt(Home.Table_Home.Item(4, Home.ListView1.FocusedItem.Index).Value)
        End If
        OpenFileDialog_Image.InitialDirectory = Application.StartupPath & "\icons\"
        SCALA_RISOLUZIONE_Form_NewApp()
        Me.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If OpenFileDialog_Image.ShowDialog = Windows.Forms.DialogResult.OK Then
            Txt_PathImage.Text = OpenFileDialog_Image.FileName
        Else
            Return
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Cmd_Add_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Cmd_Add.Click
        If Txt_Name.Text <> "" And Txt_PathFile.Text <> "" And Txt_PathImage.Text <> "" Then
            ' A file that is not an image, or a new app's image path that is not there, is refused
            ' before anything is stored; an edited app whose image is not there gets default.png.
            Dim img1 As System.Drawing.Image = Nothing
            Try
                If modapp = False Or File.Exists(Txt_PathImage.Text) Then img1 = System.Drawing.Image.FromFile(Txt_PathImage.Text)
            Catch ex As Exception
                MsgBox("Invalid image!", MsgBoxStyle.Exclamation)
                Exit Sub
            End Try
            If modapp = False Then
                ' Appending the image and then using Count - 1 points the new item at that image,
                ' e.g. with five images already present the new one gets index 5 of 6, so Count -
                ' 1 = 5.
                Home.ImageList1.Images.Add(img1)
                Dim Lvi As New ListViewItem(Txt_Name.Text, Home.ImageList1.Images.Count - 1, Home.ListView1.Groups(CmbCat.SelectedIndex))
                Home.ListView1.Items.Add(Lvi)
            End If

            Dim ConString As String = "Provider=Microsoft.JET.OLEDB.4.0;Data Source=" & Application.StartupPath & "\data\data.mdb"
            Dim Con As New System.Data.OleDb.OleDbConnection(ConString)
            Con.Open()
            Dim query As String
            If modapp = True Then
                ' OleDb parameters are positional, so values must be added in the order of the
                ' question marks, and that order differs between the two statements: category
                ' comes before image path in the INSERT.
                query = "UPDATE DB_Apps SET Name = ?, Path_file = ?, Path_image = ?, Category = ? WHERE ID = ?;"
            Else
                query = "INSERT INTO DB_Apps (Name, Path_file, Category, Path_image) VALUES (?, ?, ?, ?)"
            End If
            Dim Cmd As New System.Data.OleDb.OleDbCommand(query, Con)
            If modapp = True Then
                Cmd.Parameters.AddWithValue("?", Txt_Name.Text)
                Cmd.Parameters.AddWithValue("?", Txt_PathFile.Text)
                Cmd.Parameters.AddWithValue("?", Txt_PathImage.Text)
                Cmd.Parameters.AddWithValue("?", CmbCat.SelectedIndex.ToString)
                ' Column 0 of the grid holds the record ID that selects the row to update.
                Cmd.Parameters.AddWithValue("?", Home.Table_Home.Item(0, Home.ListView1.FocusedItem.Index).Value)
            Else
                Cmd.Parameters.AddWithValue("?", Txt_Name.Text)
                Cmd.Parameters.AddWithValue("?", Txt_PathFile.Text)
                Cmd.Parameters.AddWithValue("?", CmbCat.SelectedIndex.ToString)
                Cmd.Parameters.AddWithValue("?", Txt_PathImage.Text)
            End If
            Try
                Cmd.ExecuteNonQuery()
            Finally
                Con.Close()
            End Try
            REFRESHLIST()
            If modapp = True Then
                Dim Lvi As ListViewItem
                Dim Name As String
                Dim Category As Integer
                Dim Path_image As String
                ' After an edit, the list and image list are cleared and rebuilt from every grid
                ' row, so each item's image index again equals its row position; a missing icon
                ' file gets default.png from the icons folder.
                Home.ListView1.Items.Clear()
                Home.ImageList1.Images.Clear()
                For index = 0 To Home.Table_Home.RowCount - 1
                    Name = Home.Table_Home.Item(1, index).Value.ToString
                    Category = CInt(Home.Table_Home.Item(4, index).Value)
                    Path_image = Home.Table_Home.Item(3, index).Value.ToString
                    If File.Exists(Path_image) = True Then
                        Dim img As System.Drawing.Image = System.Drawing.Image.FromFile(Path_image)
                        Home.ImageList1.Images.Add(img)
                    Else
                        Dim img2 As System.Drawing.Image = System.Drawing.Image.FromFile(Path.Combine(Application.StartupPath, "icons", "default.png"))
                        Home.ImageList1.Images.Add(img2)
                    End If

                    Lvi = New ListViewItem(Name, Home.ImageList1.Images.Count - 1, Home.ListView1.Groups(Category))
                    Home.ListView1.Items.Add(Lvi)
                Next
            End If
            ' Closing raises FormClosing, which disposes the form.
            Me.Close()
        Else
            MsgBox("Fill all fields", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
