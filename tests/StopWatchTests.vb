' Drives the real MyStopWatch form: its buttons, its time label and its Config.xml.
Public Class StopWatchTests
    Private Const ZERO As String = "00:00:00.00"
    Private Const CONFIG As String = "<config><add key=""Crono_X"" value=""123"" /><add key=""Crono_Y"" value=""77"" /></config>"

    Private Shared Function ShowStopWatch(sXml As String) As MyStopWatch
        Dim frm As New MyStopWatch
        frm.sConfigPath = Path.GetTempFileName()
        File.WriteAllText(frm.sConfigPath, sXml)
        frm.Show()
        Return frm
    End Function

    ''' <summary>Closes the form and returns what it left in its Config.xml, which is then deleted.</summary>
    Private Shared Function CloseStopWatch(frm As MyStopWatch) As String
        frm.Close()
        CloseStopWatch = File.ReadAllText(frm.sConfigPath)
        File.Delete(frm.sConfigPath)
    End Function

    Private Shared Sub Pump(iMilliseconds As Integer)
        Dim swWait As Stopwatch = Stopwatch.StartNew()
        While swWait.ElapsedMilliseconds < iMilliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Shared Function Find(frm As Form, sName As String) As Control
        Return frm.Controls.Find(sName, True)(0)
    End Function

    <Fact>
    Public Sub StartPausesAndResumes()
        Dim frm As MyStopWatch = ShowStopWatch(CONFIG)
        Dim btStart As Button = Find(frm, "btStart"), lblTime As Control = Find(frm, "lblTime")
        btStart.PerformClick()
        Assert.Equal("| |", btStart.Text)
        Pump(400)
        Assert.Matches("^\d\d:\d\d:\d\d\.\d\d$", lblTime.Text)
        Assert.NotEqual(ZERO, lblTime.Text)

        btStart.PerformClick()
        Assert.Equal(">", btStart.Text)
        Dim sPaused As String = lblTime.Text
        Pump(600)
        Assert.Equal(sPaused, lblTime.Text)

        ' Resumed from the paused time: not from zero (a loss), nor counting the 600 ms paused.
        btStart.PerformClick()
        Pump(200)
        Assert.InRange((TimeSpan.Parse(lblTime.Text) - TimeSpan.Parse(sPaused)).TotalMilliseconds, 1, 500)
        CloseStopWatch(frm)
    End Sub

    <Fact>
    Public Sub ResetShowsZeroAndStops()
        Dim frm As MyStopWatch = ShowStopWatch(CONFIG)
        Dim btStart As Button = Find(frm, "btStart"), btStop As Button = Find(frm, "btStop")
        Dim lblTime As Control = Find(frm, "lblTime")
        btStart.PerformClick()
        Pump(250)
        btStop.PerformClick()
        Assert.Equal(ZERO, lblTime.Text)
        Assert.Equal(">", btStart.Text)
        Pump(250)
        Assert.Equal(ZERO, lblTime.Text)

        ' Reset while stopped is harmless.
        btStop.PerformClick()
        Assert.Equal(ZERO, lblTime.Text)
        CloseStopWatch(frm)
    End Sub

    <Fact>
    Public Sub WindowPositionIsReadAndSavedInConfig()
        Dim frm As MyStopWatch = ShowStopWatch(CONFIG)
        Assert.Equal(New Point(123, 77), frm.Location)
        Assert.Equal("123", frm.GetKey("Crono_X"))
        Assert.Null(frm.GetKey("Crono_Z"))

        frm.Location = New Point(210, 150)
        Dim xmlSaved As New Xml.XmlDocument
        xmlSaved.LoadXml(CloseStopWatch(frm))
        Assert.Equal("210", xmlSaved.SelectSingleNode("//*[@key='Crono_X']/@value").Value)
        Assert.Equal("150", xmlSaved.SelectSingleNode("//*[@key='Crono_Y']/@value").Value)

        Const NO_POSITION As String = "<config><add key=""Other"" value=""1"" /></config>"
        frm = ShowStopWatch(NO_POSITION)
        frm.Location = New Point(210, 150)
        Assert.Equal(NO_POSITION, CloseStopWatch(frm))
    End Sub
End Class
