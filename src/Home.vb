' Main window of a launcher. It reads categories from a text file, loads app records (ID, name,
' file path, image path, category) into the grid Table_Home, and lists them in ListView1. The user
' can launch an entry, open its folder, or add, edit and delete entries. Several handlers use
' ListView1's focused index as the row index in Table_Home, so both must stay in the same order.
' Before showing Form_NewApp, modapp is set to False when adding and True when editing.
Imports System.Data.OleDb

Public Class Home

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick

        Dim percorso As String
        ' Column 2 is the Path_file column. Process.Start opens the path with its associated
        ' program.
        percorso = Table_Home.Item(2, ListView1.FocusedItem.Index).Value.ToString

        Process.Start(percorso)

    End Sub

    Private Sub ListView1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseClick
        If e.Button = MouseButtons.Right Then
            Dim percorso As String
            percorso = Table_Home.Item(2, ListView1.FocusedItem.Index).Value.ToString
            Dim punto As Integer
            ' For "C:\Apps\tool.exe", LastIndexOf returns 7 and Remove(8) keeps "C:\Apps\", so the
            ' containing folder opens. With no backslash, punto is -1 and Remove(0) gives an empty
            ' string.
            punto = percorso.LastIndexOf("\")
            percorso = percorso.Remove(punto + 1)
            Process.Start(percorso)
        End If

    End Sub

    Private Sub Cmd_NewCat_Click(sender As Object, e As EventArgs) Handles Cmd_NewCat.Click

        FrmNewCat.ShowDialog()

    End Sub


    Private Sub Home_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The form stays hidden until loading, scaling and maximizing are done, so partial layout
        ' is never shown.
        Me.Visible = False

        ' Each line of categories.infox is one category. It goes into List_Cat and also becomes a
        ' ListView group with that header. Duplicate lines give separate groups.
        Dim Sr As New System.IO.StreamReader(Application.StartupPath & "\categories.infox")
        Dim lettura As String
        Do While (Not (Sr.EndOfStream))
            lettura = Sr.ReadLine()
            List_Cat.Items.Add(lettura)
            Dim groupo As New ListViewGroup(lettura)
            ListView1.Groups.Add(groupo)
        Loop
        Sr.Close()
        Sr = Nothing

        ' LOAD DB

        REFRESHLIST()

        ' This runs after REFRESHLIST, which must leave at least five columns in Table_Home.
        Table_Home.Columns(0).HeaderText = "ID"
        Table_Home.Columns(1).HeaderText = "Name"
        Table_Home.Columns(2).HeaderText = "Path_file"
        Table_Home.Columns(3).HeaderText = "Path_image"
        Table_Home.Columns(4).HeaderText = "Category"
        Table_Home.Columns(0).Width = 50
        Table_Home.Columns(1).Width = 100
        Table_Home.Columns(2).Width = 200
        Table_Home.Columns(3).Width = 200
        Table_Home.Columns(1).Width = 100

        ' RIEMPIAMO LE LISTVIEW
        EXPORT_IN_LISTVIEW()

        SCALA_RISOLUZIONE()

        Me.WindowState = FormWindowState.Maximized

        Me.Visible = True

    End Sub

    Private Sub CmdNewApp_Click(sender As Object, e As EventArgs) Handles CmdNewApp.Click


        ' A new app needs at least one category.
        If List_Cat.Items.Count > 0 Then
            modapp = False
            Form_NewApp.ShowDialog()
        Else
            MsgBox("No category created!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error")
        End If



    End Sub

    Private Sub CmdRemoveApp_Click(sender As Object, e As EventArgs) Handles CmdRemoveApp.Click

        If Table_Home.RowCount > 0 AndAlso ListView1.FocusedItem IsNot Nothing Then


            Dim dbConnectionString As String
            dbConnectionString = "Provider=Microsoft.JET.OLEDB.4.0;Data Source=" & Application.StartupPath & "\data\data.mdb"
            Dim dbConnection As New OleDbConnection(dbConnectionString)
            dbConnection.Open()
            Dim strSQL As String

            ' DELETE

            strSQL = "DELETE FROM DB_Apps WHERE ID = ?;"
            Dim cmdDelete As New OleDbCommand(strSQL, dbConnection)
            ' The ID is read from column 0 of the grid row at the focused index and passed as the
            ' single positional parameter.
            cmdDelete.Parameters.AddWithValue("?", Table_Home.Item(0, ListView1.FocusedItem.Index).Value)

            ' Finally closes the connection even if the delete throws.
            Try
                cmdDelete.ExecuteNonQuery()
            Finally
                dbConnection.Close()
            End Try

            ' The grid is reloaded from the database. The list view is not rebuilt: only the
            ' focused item is removed, which keeps both in the same order.
            REFRESHLIST()


            ListView1.Items.RemoveAt(ListView1.FocusedItem.Index)

        Else

            MsgBox("No app selected!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error")
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Each click adds one point to both fonts, and Button2 takes one away.
        List_Cat.Font = New Font("Tahoma", List_Cat.Font.Size() + 1, FontStyle.Bold)
        ListView1.Font = New Font("Tahoma", ListView1.Font.Size() + 1)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        List_Cat.Font = New Font("Tahoma", List_Cat.Font.Size() - 1, FontStyle.Bold)
        ListView1.Font = New Font("Tahoma", ListView1.Font.Size() - 1)
    End Sub

    Private Sub DonationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DonationsToolStripMenuItem.Click
        Process.Start("http://donations.example/donate.html")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        FrmAbout.ShowDialog()
    End Sub

    Private Sub CmdModApp_Click(sender As Object, e As EventArgs) Handles CmdModApp.Click

        If Table_Home.RowCount > 0 AndAlso ListView1.FocusedItem IsNot Nothing Then
            modapp = True
            Form_NewApp.ShowDialog()

        Else
            MsgBox("No app selected!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error")
        End If


    End Sub

    Private Sub OptionsToolStripMenuItem_Click_1(sender As Object, e As EventArgs)

    End Sub
End Class
