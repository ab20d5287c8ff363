' The tests share League.tbl beside the program and the saved settings, so they stay in one class.
Public Class Form1Tests
    ''' <summary>
    ''' League.tbl sits beside the executable and is shared by every test; each test creates or
    ''' deletes it before running and deletes it in a Finally block, so the next test starts without
    ''' it.
    ''' </summary>
    Private ReadOnly tblPath As String = Path.Combine(Application.StartupPath, "League.tbl")
    ''' <summary>
    ''' served.tbl in the test output folder holds the expected table; it is copied in as League.tbl
    ''' and also compared against what an update writes.
    ''' </summary>
    Private ReadOnly servedPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "served.tbl")

    ''' <summary>
    ''' The grid is found by its control name, so renaming dgwJadval in Form1 breaks every grid
    ''' assertion here.
    ''' </summary>
    Private Shared Function Grid(ByVal form As Form1) As DataGridView
        Return CType(form.Controls("dgwJadval"), DataGridView)
    End Function

    ''' <summary>
    ''' Items(name) returns Nothing for an unknown name, so a renamed tool-strip item surfaces as a
    ''' NullReferenceException in the caller rather than a clear failure.
    ''' </summary>
    Private Shared Function Tool(ByVal form As Form1, ByVal name As String) As ToolStripItem
        Return CType(form.Controls("ToolStrip1"), ToolStrip).Items(name)
    End Function

    ''' <summary>
    ''' Keeps the message loop running while waiting, so UI-thread handlers and timers can fire; it
    ''' returns once done() is true or the seconds run out, and never fails by itself, leaving that
    ''' to the caller's asserts.
    ''' </summary>
    Private Shared Sub Pump(ByVal done As Func(Of Boolean), ByVal seconds As Integer)
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Function Figures(ByVal row As DataGridViewRow) As String()
        ' Cells 1 to 8 hold the eight figures and cell 0 holds the rank and name; values are read
        ' as strings so they compare directly with attribute text.
        Return Enumerable.Range(1, 8).Select(Function(i) CStr(row.Cells(i).Value)).ToArray()
    End Function

    Private Sub AssertShowsServedTable(ByVal form As Form1)
        Dim doc As New XmlDocument
        doc.Load(servedPath)
        ' Node i is compared with row i, so the grid must keep the document's team order.
        Dim teams As XmlNodeList = doc.SelectNodes("info/jadval/*")
        Dim rows As DataGridViewRowCollection = Grid(form).Rows
        Assert.Equal(18, rows.Count)
        For i As Integer = 0 To 17
            Dim a As XmlAttributeCollection = teams(i).Attributes
            Assert.Equal({a("bazi").Value, a("bord").Value, a("mosavi").Value, a("bakht").Value, a("zadeh").Value,
                          a("khordeh").Value, a("tafazol").Value, a("emtiaz").Value}, Figures(rows(i)))
        Next
        ' The first and last rows also check the "rank -  name" text format, including the double
        ' space.
        Assert.Equal("1 -  ملوان انزلی", rows(0).Cells(0).Value)
        Assert.Equal("18 -  شاهین بوشهر", rows(17).Cells(0).Value)
    End Sub

    <Fact>
    Public Sub StartShowsTheTableBesideTheProgram()
        File.Copy(servedPath, tblPath, True)
        Try
            Using form As New Form1
                form.Show()
                AssertShowsServedTable(form)
            End Using
        Finally
            File.Delete(tblPath)
        End Try
    End Sub

    <Fact>
    Public Sub UnknownTeamCodeGivesAnEmptyName()
        Dim getNameTeam As MethodInfo = GetType(Form1).GetMethod("GetNameTeam", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using form As New Form1
            ' GetNameTeam is private, so it is reached by reflection; renaming it leaves
            ' getNameTeam as Nothing.
            Assert.Equal("", getNameTeam.Invoke(form, {"xyz"}))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateDownloadsShowsAndStampsTheTable()
        File.Delete(tblPath)
        Try
            Using form As New Form1
                form.Show()
                Dim label As ToolStripItem = Tool(form, "lbllastupdate")
                Dim before As String = label.Text
                Assert.Equal(0, Grid(form).Rows.Count)
                Tool(form, "btnupdate").PerformClick()
                ' The label changing is the only completion signal; if it does not change within
                ' 20 seconds, the assertions below fail instead.
                Pump(Function() label.Text <> before, 20)
                AssertShowsServedTable(form)
                Assert.Equal(File.ReadAllText(servedPath), File.ReadAllText(tblPath))
                Dim p As New PersianCalendar
                ' The date uses the Persian calendar with zero padding, while the pattern allows
                ' unpadded time parts, e.g. 5:7:30.
                Dim today As String = String.Format("{0:0000}/{1:00}/{2:00}", p.GetYear(Now), p.GetMonth(Now), p.GetDayOfMonth(Now))
                Assert.Matches("^" & today & " - (0|[1-9]\d?):(0|[1-9]\d?):(0|[1-9]\d?)$", label.Text)
                ' A fresh form showing the same stamp proves it was saved, not just displayed.
                Using restarted As New Form1
                    restarted.Show()
                    Assert.Equal(label.Text, Tool(restarted, "lbllastupdate").Text)
                End Using
            End Using
        Finally
            File.Delete(tblPath)
        End Try
    End Sub

    <Fact>
    Public Sub FailedUpdateLeavesFileTableAndLabel()
        ' Swapping "mal" for "est" makes the local table differ from the served one, so row 0
        ' shows whether the grid kept the local file.
        File.WriteAllText(tblPath, File.ReadAllText(servedPath).Replace("""mal""", """est"""))
        Dim kept As String = File.ReadAllText(tblPath)
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
        Try
            ' Closes the error message, which would otherwise hold the test.
            Dim shown As String = Nothing
            ' Every 100 ms, any open form other than the main one is taken as the error dialog,
            ' recorded and closed.
            Using form As New Form1, closer As New Timer With {.Interval = 100, .Enabled = True}
                AddHandler closer.Tick, Sub()
                                            For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToArray()
                                                shown = dialog.Text
                                                dialog.Close()
                                            Next
                                        End Sub
                form.Show()
                Dim label As String = Tool(form, "lbllastupdate").Text
                Dim button As ToolStripItem = Tool(form, "btnupdate")
                button.PerformClick()
                ' The image right after the click is taken as the waiting image; the NotSame check
                ' below confirms it was replaced afterwards.
                Dim waiting As Object = button.Image
                Pump(Function() shown IsNot Nothing, 20)
                Assert.NotNull(shown)
                Assert.NotSame(waiting, button.Image)
                Assert.Equal(kept, File.ReadAllText(tblPath))
                Assert.Equal("1 -  استقلال تهران", Grid(form).Rows(0).Cells(0).Value)
                Assert.Equal(18, Grid(form).Rows.Count)
                Assert.Equal(label, Tool(form, "lbllastupdate").Text)
            End Using
        Finally
            WebRequest.DefaultWebProxy = proxy
            File.Delete(tblPath)
        End Try
    End Sub
End Class
