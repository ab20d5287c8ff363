' Downloads, stores and shows a football league table in a grid. A button click starts an
' asynchronous download; the completion handler checks that the text parses as XML, writes it to
' League.tbl beside the executable, rebuilds the grid from that file and saves a Persian-calendar
' timestamp in settings. On load, the grid and timestamp label are filled from whatever file and
' setting already exist, so the file is the only state the two paths share.
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Globalization


Public Class Form1
    Dim calendar As New PersianCalendar
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function FarsiDate() As String
        ' Year, month and day are zero-padded but the time parts are not, so 9 hours 5 minutes 3
        ' seconds appears as "9:5:3".
        Return Format(calendar.GetYear(Now), "0000") & "/" & Format(calendar.GetMonth(Now), "00") & "/" & Format(calendar.GetDayOfMonth(Now), "00") & " - " & Now.Hour & ":" & Now.Minute & ":" & Now.Second
    End Function
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub FillJadval()
        Dim xmldoc As XmlDocument
        Dim tblnode As XmlNode = Nothing
        xmldoc = New XmlDocument()
        ' No resolver means DTDs and external entities referenced by the file are not fetched.
        xmldoc.XmlResolver = Nothing
        Try
            xmldoc.Load(Application.StartupPath + "\League.tbl")
            tblnode = xmldoc.SelectSingleNode("info/jadval")
            ' The grid is cleared only after the file loads and the node is found, so a load
            ' failure leaves the old rows in place.
            dgwJadval.Rows.Clear()
            ' Exactly 18 team nodes are read; with fewer, the indexer fails partway, the message
            ' box shows, and rows already added stay.
            For i As Integer = 0 To 17
                Dim row As New DataGridViewRow
                row.CreateCells(dgwJadval)
                ' Row 0 gets "1 -  " plus the team name; an unrecognised code yields an empty name
                ' after the rank.
                row.Cells(0).Value = (i + 1).ToString("0 ") & "-  " & GetNameTeam(tblnode.ChildNodes(i).Attributes("name").InnerText)
                row.Cells(1).Value = tblnode.ChildNodes(i).Attributes("bazi").InnerText
                row.Cells(2).Value = tblnode.ChildNodes(i).Attributes("bord").InnerText
                row.Cells(3).Value = tblnode.ChildNodes(i).Attributes("mosavi").InnerText
                row.Cells(4).Value = tblnode.ChildNodes(i).Attributes("bakht").InnerText
                row.Cells(5).Value = tblnode.ChildNodes(i).Attributes("zadeh").InnerText
                row.Cells(6).Value = tblnode.ChildNodes(i).Attributes("khordeh").InnerText
                row.Cells(7).Value = tblnode.ChildNodes(i).Attributes("tafazol").InnerText
                row.Cells(8).Value = tblnode.ChildNodes(i).Attributes("emtiaz").InnerText
                dgwJadval.Rows.Add(row)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function GetNameTeam(ByVal team As String) As String
        Select Case team
            Case "sep"
                Return "سپاهان اصفهان"
            Case "zob"
                Return "ذوب آهن اصفهان"
            Case "est"
                Return "استقلال تهران"
            Case "per"
                Return "پرسپولیس تهران"
            Case "sab"
                Return "صبای قم"
            Case "ter"
                Return "تراکتورسازی تبریز"
            Case "sai"
                Return "سایپا کرج"
            Case "mes"
                Return "مس کرمان"
            Case "fol"
                Return "فولاد خوزستان"
            Case "mal"
                Return "ملوان انزلی"
            Case "sha"
                Return "شاهین بوشهر"
            Case "rah"
                Return "راه آهن تهران"
            Case "sht"
                Return "شهرداری تبریز"
            Case "nat"
                Return "نفت تهران"
            Case "naa"
                Return "نفت آبادان"
            Case "sar"
                Return "مس سرچشمه"
            Case "faj"
                Return "فجر سپاسی"
            Case "dam"
                Return "داماش گیلان"
        End Select
        ' Codes not listed above fall through to an empty string rather than an error.
        Return String.Empty
    End Function
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub CustomizeDataGrid()
        ' Column 0, holding rank and name, keeps its default header alignment; the grid needs at
        ' least nine columns.
        For i As Integer = 1 To 8
            dgwJadval.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skipping a missing file avoids an error box on first run; the grid then stays empty
        ' until an update.
        If (System.IO.File.Exists(Application.StartupPath + "\League.tbl")) Then
            FillJadval()
        End If
        lbllastupdate.Text = My.Settings.lastupdated
        CustomizeDataGrid()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub btnupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdate.Click
        ' The wait image stays until the completion handler restores it, whether the download
        ' succeeds or fails.
        btnupdate.Image = My.Resources.plzwait
        Dim WebClient As New WebClient
        AddHandler WebClient.DownloadStringCompleted, AddressOf Client_DownloadStringCompleted
        WebClient.Encoding = Encoding.UTF8
        ' Only errors raised while starting the request land here; network failures arrive later
        ' in e.Error.
        Try
            WebClient.DownloadStringAsync(New Uri("http://league-tables.example/uploads/90-91/League.tbl"))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Client_DownloadStringCompleted(ByVal sender As Object, ByVal e As System.Net.DownloadStringCompletedEventArgs)
        ' On error or cancel, the file, grid and saved time are left untouched, and an error is shown.
        If Not (e.Error IsNot Nothing OrElse e.Cancelled) Then
            Try
                ' Content that is not XML throws here, before it can replace the file.
                Dim check As New XmlDocument
                check.XmlResolver = Nothing
                check.LoadXml(e.Result)
                ' FillJadval reads the table back from this file, so the write must come first.
                System.IO.File.WriteAllText(Application.StartupPath + "\League.tbl", e.Result)
                FillJadval()
                ' FillJadval handles its own errors, so the timestamp is still saved even if the
                ' grid could not be rebuilt.
                My.Settings.lastupdated = FarsiDate()
                My.Settings.Save()
                lbllastupdate.Text = My.Settings.lastupdated
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        ElseIf e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        End If
        btnupdate.Image = My.Resources.refresh

    End Sub
End Class
