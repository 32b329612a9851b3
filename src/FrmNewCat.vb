' Keeps the category names stored one per line in categories.infox beside the executable, with
' this form's List_Cat, Home.List_Cat and the groups of Home.ListView1 all in the same order.
' Loading fills List_Cat from the file. Adding, renaming and removing each change the lists,
' rewrite the whole file from List_Cat, and then close the form. A category's position is also its
' Category value in DB_Apps and its ListView group index, so removal deletes that category's apps
' and shifts later ones down to keep the positions matching.
Imports System.IO

Public Class FrmNewCat
    ''' <summary>
    ''' Appends the typed name to both lists and as a new ListView group, so it takes the next index
    ''' in all three.
    ''' </summary>
    Private Sub Cmd_NewCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_NewCat.Click

        Dim myNewName As String
        myNewName = TxtNewCat.Text
        List_Cat.Items.Add(myNewName)
        Home.List_Cat.Items.Add(myNewName)
        'è lo standard che viene usato per la tecnica... v1.5
        Dim groupo As New ListViewGroup(myNewName)
        Home.ListView1.Groups.Add(groupo)

        Dim myPath As String = Application.StartupPath + "\categories.infox"
        Dim mySwriter As StreamWriter
        mySwriter = New StreamWriter(myPath, False)
        ' Writes CrLf after every name but the last, so the file has no trailing line break and
        ' rereading it adds no empty category.
        For i = 0 To List_Cat.Items.Count - 1
            If (i) < List_Cat.Items.Count - 1 Then
                mySwriter.Write(List_Cat.Items(i).ToString() + vbCrLf)
            Else
                mySwriter.Write(List_Cat.Items(i).ToString())
            End If
        Next
        mySwriter.Flush()
        mySwriter.Close()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the list with the selected entry replaced by the input name. Nothing changes if the
    ''' input is empty or no entry is selected, but the form still closes.
    ''' </summary>
    Private Sub CmdModCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModCat.Click
        Dim tmpPos As Integer
        Dim tmp(256) As String
        Dim a As Integer
        Dim myNewName As String
        myNewName = InputBox("New name category:", "Edit category ...")
        If (myNewName <> "") AndAlso List_Cat.SelectedIndex >= 0 Then
            For a = 0 To (List_Cat.SelectedIndex) - 1 'questo si ferma prima dell'elemento da modificare
                tmp(a) = List_Cat.Items(a).ToString
            Next
            tmpPos = a
            tmp(a) = myNewName
            '-------------------------------------------- qui ha già inserito l'elemento nuovo modificato
            For a = (a) + 1 To List_Cat.Items.Count - 1
                tmp(a) = List_Cat.Items(a).ToString
            Next

            ' The loop leaves a one past its last value, so count is the last index. With three
            ' entries a ends at 3 and count is 2, including when the last entry is selected and
            ' the loop body never runs.
            Dim count = a - 1
            '--------------tutti trasferiti in array
            List_Cat.Items.Clear()
            Home.List_Cat.Items.Clear()
            For a = 0 To count
                List_Cat.Items.Add(tmp(a))
                Home.List_Cat.Items.Add(tmp(a))
                tmp(a) = ""
            Next
            'è lo standard che viene usato per la tecnica... v1.5
            Home.ListView1.Groups(tmpPos).Name = myNewName
            Home.ListView1.Groups(tmpPos).Header = myNewName

            Dim myPath As String = Application.StartupPath + "\categories.infox"
            Dim mySwriter As StreamWriter
            mySwriter = New StreamWriter(myPath, False)
            For tmpPos = 0 To List_Cat.Items.Count - 1
                If (tmpPos) < List_Cat.Items.Count - 1 Then
                    mySwriter.Write(List_Cat.Items(tmpPos).ToString() + vbCrLf)
                Else
                    mySwriter.Write(List_Cat.Items(tmpPos).ToString())
                End If
            Next
            mySwriter.Flush()
            mySwriter.Close()
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Disposes the form whenever it closes, including after each button action.
    ''' </summary>
    Private Sub FrmNewCat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()

    End Sub

    Private Sub FrmNewCat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hidden while the list loads and the form is repositioned.
        Me.Visible = False

        '**CARICO CATEGORIE IN LISTBOX*****************

        Dim myreader As StreamReader
        myreader = New StreamReader(Application.StartupPath + "\categories.infox")

        Do Until myreader.EndOfStream
            Name = myreader.ReadLine()
            List_Cat.Items.Add(Name)  'ad ogni giro del ciclo while legge una riga
        Loop

        myreader.Close()
        myreader = Nothing


        Modulo.SCALA_RISOLUZIONE_FrmNewCat() 'questa mette in base alla scala la posizione del form modale

        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Removes the selected category from both lists, the file, the database and the ListView
    ''' groups, all at the same index. It does nothing if no entry is selected.
    ''' </summary>
    Private Sub CmdRemoveCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRemoveCat.Click

        Dim sql As String
        Dim myconnection As OleDb.OleDbConnection
        Dim mycommand As OleDb.OleDbCommand

        Dim str_conn As String
        'recupero posizione rimozione
        Dim tmpPos As Integer = (List_Cat.SelectedIndex)
        If tmpPos < 0 Then Exit Sub

        '1 - rimozione elementi da listbox
        List_Cat.Items.RemoveAt(tmpPos)
        Home.List_Cat.Items.RemoveAt(tmpPos)
        '2 - pushing del file delle categorie esterno
        Dim myPath As String = Application.StartupPath + "\categories.infox"
        Dim mySwriter As StreamWriter
        mySwriter = New StreamWriter(myPath, False)
        For i = 0 To List_Cat.Items.Count - 1
            If (i) < List_Cat.Items.Count - 1 Then
                mySwriter.Write(List_Cat.Items(i).ToString() + vbCrLf)
            Else
                mySwriter.Write(List_Cat.Items(i).ToString())
            End If
        Next
        mySwriter.Flush()
        mySwriter.Close()

        '3 - rimozione elementi con categoria dell'elemento dal database
        str_conn = "Provider=Microsoft.JET.OLEDB.4.0;Data Source=" + Application.StartupPath + "\data\data.mdb"
        myconnection = New OleDb.OleDbConnection(str_conn)
        myconnection.Open()
        ' Matches rows by position. For example, removing B from A, B, C deletes Category 1 rows,
        ' and the update below turns Category 2 into 1.
        sql = "DELETE FROM DB_Apps WHERE Category = " & tmpPos & ";"
        Try
            mycommand = New OleDb.OleDbCommand(sql, myconnection)
            mycommand.ExecuteNonQuery()
            ' The apps of the later categories move down one position, as their categories did.
            mycommand = New OleDb.OleDbCommand("UPDATE DB_Apps SET Category = Category - 1 WHERE Category > ?;", myconnection)
            mycommand.Parameters.AddWithValue("?", tmpPos)
            mycommand.ExecuteNonQuery()
        Finally
            myconnection.Close()
        End Try

        '5 - ricarico tabella
        REFRESHLIST()


        '7 - rimozione elementi da listview
        Home.ListView1.Clear()
        ' Removing the group at the same index keeps the remaining groups aligned with the shifted
        ' Category values.
        Home.ListView1.Groups.RemoveAt(tmpPos)
        '8 - ricarico elementi in listview
        EXPORT_IN_LISTVIEW()


        Me.Close()
    End Sub
End Class
