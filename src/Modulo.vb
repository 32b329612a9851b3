' Loads every row of the DB_Apps table from the Access file under the startup folder's data
' directory into Home's grid, sorted by its first column, then turns each grid row into an icon
' item in Home's ListView. REFRESHLIST must run before EXPORT_IN_LISTVIEW, which reads the grid
' rather than the database.
Partial Module Modulo

    Public modapp As Boolean

    Public Sub REFRESHLIST()
        Dim DS As New DataSet
        Dim DA As OleDb.OleDbDataAdapter
        Dim CNstr As String = "Provider=Microsoft.JET.OLEDB.4.0;Data Source=" & Application.StartupPath & "\data\data.mdb"
        Dim CN As New OleDb.OleDbConnection(CNstr)
        Dim selectSQL As String
        CN.Open()
        selectSQL = "Select * from DB_Apps"
        DA = New OleDb.OleDbDataAdapter(selectSQL, CN)
        ' Closing here does not stop Fill, because a DataAdapter opens a closed connection itself
        ' and closes it again afterwards.
        CN.Close()
        DA.Fill(DS, "DB_Apps")
        Home.Table_Home.DataSource = DS.Tables(0).DefaultView
        Home.Table_Home.Sort(Home.Table_Home.Columns(0), ComponentModel.ListSortDirection.Ascending)
    End Sub
    Public Sub EXPORT_IN_LISTVIEW()
        'getimage from predefined file
        For i As Integer = 0 To Home.Table_Home.RowCount - 1
            ' Grid columns are used as 1 for the display name, 3 for the icon path and 4 for the
            ' ListView group index.
            Dim DisplayName As String = Home.Table_Home.Item(1, i).Value.ToString
            Dim AppGroup As Integer = Home.Table_Home.Item(4, i).Value
            Dim Filepath As String = Home.Table_Home.Item(3, i).Value.ToString
            Dim img1 As Image
            If IO.File.Exists(Filepath) Then
                img1 = Image.FromFile(Filepath)
                Home.ImageList1.Images.Add(img1)
            Else
                Dim NoDirFile As String = ""
                If Not Filepath = "" And Filepath.Contains("\") Then
                    ' For example, "C:\x\app.png" gives "app.png", which is then looked for in the
                    ' startup folder's icons directory.
                    Dim Slashindex As Integer = Filepath.LastIndexOf("\") + 1
                    NoDirFile = Filepath.Substring(Slashindex)
                End If
                If IO.File.Exists(Application.StartupPath & "\icons\" & NoDirFile) Then
                    Dim img As Image
                    img = System.Drawing.Image.FromFile(IO.Path.Combine(Application.StartupPath, "icons", NoDirFile))
                    Home.ImageList1.Images.Add(img)
                Else
                    Dim img As Image
                    img = System.Drawing.Image.FromFile(IO.Path.Combine(Application.StartupPath, "icons", "default.png"))
                    Home.ImageList1.Images.Add(img)
                End If
            End If
            ' Count - 1 is the index of the image just added, since every branch above adds
            ' exactly one image per row.
            Dim item As New ListViewItem(DisplayName, Home.ImageList1.Images.Count - 1, Home.ListView1.Groups(AppGroup))
            Home.ListView1.Items.Add(item)
        Next
    End Sub
End Module
