' Backs an about dialog: a button downloads a remote text file over HTTP through RiceviPagina,
' cuts a version string out of it and shows it in a message box, and two links open web pages.
' RiceviPagina blocks, so the form waits until the download ends or times out. Network failures
' surface as WebException, which only the button handler catches and reports.
Imports System.IO
Imports System.Net
Public Class FrmAbout
    Private Function RiceviPagina(ByVal INDIRIZZO As String) As String

        'Receives a file using http protocol from Internet

        'Parameters:
        '   INDIRIZZO       Url to download
        '       
        'Returns:
        '   HTTP_CONTENT    Content of file
        '

        Dim HTTP_REQUEST As HttpWebRequest
        Dim HTTP_RESPONSE As WebResponse = Nothing
        Dim HTTP_STREAM As Stream = Nothing
        Dim HTTP_CONTENT As String = ""

        HTTP_REQUEST = CType(WebRequest.Create(INDIRIZZO), HttpWebRequest)
        ' Thirty seconds, in milliseconds; past it GetResponse throws a WebException that
        ' CmdChkVer_Click reports.
        HTTP_REQUEST.Timeout = 30000
        HTTP_REQUEST.UserAgent = "UserAgent"
        HTTP_RESPONSE = HTTP_REQUEST.GetResponse()
        HTTP_STREAM = HTTP_RESPONSE.GetResponseStream()
        ' The body is decoded as UTF-8 whatever charset the server declares.
        Dim HTTP_READER As StreamReader = New StreamReader(HTTP_STREAM, System.Text.Encoding.UTF8)

        HTTP_CONTENT = HTTP_READER.ReadToEnd()   'Read content
        HTTP_STREAM.Close()
        HTTP_REQUEST.GetResponse().Close()
        HTTP_RESPONSE.Close()

        HTTP_REQUEST = Nothing
        Return HTTP_CONTENT

    End Function
    Private Sub CmdChkVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChkVer.Click
        Dim Testo As String = ""
        Dim Pos As Integer = 0
        ' Expects the version between the first ':' and the next '<'.
        ' Offline, on a time-out or on an HTTP error the request fails, and the reason is shown.
        Try
            Testo = RiceviPagina("http://sunboxsoftware.example/appsbox/checkforupdates.txt")
        Catch ex As WebException
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        ' For "Version:1.2.3<br>" Pos is 8, leaving "1.2.3<br>"; then '<' sits at 5 and Remove(5)
        ' leaves "1.2.3". With no ':' IndexOf gives -1, so Pos is 0 and nothing is removed.
        Pos = Testo.IndexOf(":") + 1
        Testo = Testo.Remove(0, Pos)
        Pos = Testo.IndexOf("<")
        Testo = Testo.Remove(Pos)

        MsgBox("Latest version:" & Testo, MsgBoxStyle.Information)

    End Sub

    Private Sub FrmAbout_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Releases the form's resources as it closes.
        Dispose()
    End Sub


    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Visible = False
        SCALA_RISOLUZIONE_FrmAbout()
        Me.Visible = True

    End Sub

    Private Sub LinkSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSite.LinkClicked
        Process.Start("http://sunboxsoftware.example/software.html")
    End Sub

    Private Sub LinkRbugs_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRbugs.LinkClicked
        Process.Start("http://sunboxsoftware.example/contacts.html")
    End Sub
End Class
