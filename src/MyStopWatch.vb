' A stopwatch window: the start button toggles swCrono and Timer1 together, each timer tick
' formats the elapsed time into lblTime, and the stop button zeroes both. The window position is
' read from Config.xml beside the executable on load and written back on every move. Every step
' swallows its errors, so a missing or malformed file leaves the form where it is.
Imports System.Xml
Public Class MyStopWatch
    Dim swCrono As New Stopwatch
    Public sConfigPath As String = System.IO.Path.Combine(Application.StartupPath, "Config.xml")
    Public xmlConfig As XmlDocument

    Private Sub ShowTime()
        Try
            Dim ts As TimeSpan = swCrono.Elapsed
            ' Hundredths are truncated, not rounded: 7 ms becomes "007" and gives "00", and 345 ms
            ' gives "34".
            Dim sHundredths As String = Mid(ts.Milliseconds.ToString("000"), 1, 2)
            sHundredths = sHundredths.PadRight(2, "0")
            ' Floor of TotalHours lets hours pass 23, so 25 hours shows as "25". The fourth
            ' argument is already a two-character string.
            Dim shora As String = String.Format("{0:00}:{1:00}:{2:00}.{3:00}", Math.Floor(ts.TotalHours), ts.Minutes, ts.Seconds, sHundredths)
            Console.WriteLine("RunTime " + shora)
            lblTime.Text = shora
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btStart_Click(sender As Object, e As EventArgs) Handles btStart.Click
        Try

            ' The button caption is the only record of the running state, so changing either
            ' caption breaks the toggle.
            If btStart.Text = ">" Then
                swCrono.Start()
                Timer1.Enabled = True
                btStart.Text = "| |"

            Else
                swCrono.Stop()
                Timer1.Enabled = False
                btStart.Text = ">"
            End If

            lblTime.Select()
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btStop_Click(sender As Object, e As EventArgs) Handles btStop.Click
        Try
            ' Reset also stops the watch, so ShowTime then displays 00:00:00.00.
            swCrono.Reset()
            Timer1.Enabled = False
            ShowTime()
            btStart.Text = ">"
            TsaFlatFormHeader1.Select()
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ShowTime()

    End Sub

    Private Sub MyStopWatch_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadConfig()
    End Sub

    Private Sub MyStopWatch_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        SaveLocation()
    End Sub

    Sub LoadConfig()
        Try
            xmlConfig = New XmlDocument
            ' GetKey reads xmlConfig, so the document must be loaded before it is called.
            xmlConfig.Load(sConfigPath)
            'Get Form Position
            Dim iCrono_X As Integer = CInt(GetKey("Crono_X"))
            Dim iCrono_Y As Integer = CInt(GetKey("Crono_Y"))
            Me.Location = New System.Drawing.Point(iCrono_X, iCrono_Y)
        Catch ex As Exception
        End Try
    End Sub
    Public Function GetKey(Key As String) As String
        Try
            ' If no child of the root has a matching key attribute, xmlValue is Nothing and the
            ' catch returns Nothing.
            Dim xmlValue As Xml.XmlElement = CType(xmlConfig.DocumentElement.SelectSingleNode("*[@key='" & Key & "']"), XmlElement)
            GetKey = xmlValue.GetAttribute("value")
        Catch ex As Exception
            GetKey = Nothing
        End Try
    End Function

    Sub SaveLocation()
        Try
            ' The file is re-read before saving so its other entries are kept. If either position
            ' element is absent, the exception skips the save.
            xmlConfig = New XmlDocument
            xmlConfig.Load(sConfigPath)
            Dim xCrono_X As XmlElement = CType(xmlConfig.DocumentElement.SelectSingleNode("*[@key='Crono_X']"), XmlElement)
            Dim xCrono_Y As XmlElement = CType(xmlConfig.DocumentElement.SelectSingleNode("*[@key='Crono_Y']"), XmlElement)
            xCrono_X.SetAttribute("value", Me.Location.X.ToString)
            xCrono_Y.SetAttribute("value", Me.Location.Y.ToString)
            xmlConfig.Save(sConfigPath)
        Catch ex As Exception
        End Try
    End Sub

End Class
