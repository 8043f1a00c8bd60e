<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the day files, Form1 shown as the program shows it, its controls and
''' events, the message boxes that it opens, and a device behind the serial port.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Dir As String = Application.StartupPath
    Protected ReadOnly Heard As String = Dir & "/heard"
    Protected ReadOnly StandIn As String = "mono " & Dir & "/BellDevice.exe 2>" & Heard
    Protected ReadOnly Silent As String = "cat >" & Heard
    Protected f As PAYDOS.Form1
    Private socat As Process

    ''' <summary>Each test starts from the shipped day files: count 0, every row 20:00.</summary>
    Public Sub New()
        For Each day In {"HAFTAICI", "CUMA", "CUMARTESI", "PAZAR"}
            WriteDay(day, 0)
        Next
    End Sub

    ''' <summary>Writes a day file as KAYDET does: count, the rows given as "hh:mm" then 20:00, ring-length index 0.</summary>
    Protected Sub WriteDay(ByVal day As String, ByVal count As Integer, ByVal ParamArray rows() As String)
        Dim lines As New List(Of String) From {count.ToString}
        For r = 0 To 23
            Dim t() As String = If(r < rows.Length, rows(r), "20:00").Split(":"c)
            lines.Add(CInt(t(0)).ToString)
            lines.Add((CInt(t(1)) \ 5).ToString)
        Next
        lines.Add("0")
        IO.File.WriteAllLines(DayFile(day), lines)
    End Sub

    Protected Function DayFile(ByVal day As String) As String
        Return Dir & "/KAYITLAR/" & day & ".txt"
    End Function

    Protected Function Lines(ByVal day As String) As String
        Return String.Join(" ", IO.File.ReadAllLines(DayFile(day)))
    End Function

    Protected Sub Open()
        f = New PAYDOS.Form1()
        f.Show()
        Application.DoEvents()
    End Sub

    Protected Function C(ByVal name As String) As Object
        Return f.Controls(name)
    End Function

    Protected Sub Click(ByVal name As String)
        CType(C(name), Button).PerformClick()
    End Sub

    ''' <summary>Raises a protected On... method of a control, as the user's action would.</summary>
    Protected Sub Raise(ByVal control As Object, ByVal name As String, ByVal e As EventArgs)
        control.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>The first n rows of a day ("HICI", "CUMA", "CUMARTESI", "PAZAR") as "hh:mm".</summary>
    Protected Function Rows(ByVal day As String, ByVal n As Integer) As String
        Dim saat() As ComboBox = GetType(PAYDOS.Form1).GetField(day & "_SAAT_COMBO").GetValue(f)
        Dim dak() As ComboBox = GetType(PAYDOS.Form1).GetField(day & "_DAK_COMBO").GetValue(f)
        Dim shown As New List(Of String)
        For i = 1 To n
            shown.Add(saat(i).Text & ":" & dak(i).Text)
        Next
        Return String.Join(" ", shown)
    End Function

    Protected Sub SetRow(ByVal saat As ComboBox, ByVal dak As ComboBox, ByVal time As String)
        saat.SelectedIndex = CInt(time.Substring(0, 2))
        dak.SelectedIndex = CInt(time.Substring(3, 2)) \ 5
    End Sub

    ''' <summary>Runs an action and closes each message box that it opens; returns their captions.</summary>
    Protected Function Answering(ByVal action As Action) As String
        Dim seen As String = ""
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms
                                   If box IsNot f Then
                                       seen = seen & box.Text & "|"
                                       box.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        t.Stop()
        Return seen
    End Function

    ''' <summary>
    ''' Puts a device command behind a pty over the serial port that stubs/paydos.sh chose, in the
    ''' private mount namespace that it runs the tests in.
    ''' </summary>
    Protected Sub Plug(ByVal device As String)
        Dim port As String = Environment.GetEnvironmentVariable("PAYDOS_TTY")
        If port = "" Then Throw New InvalidOperationException("run the tests with stubs/paydos.sh test")
        Dim link As String = If(port = "/dev/ttyUSB0", port, Dir & "/tty")
        IO.File.Delete(link)
        socat = Process.Start("socat", "pty,raw,echo=0,link=" & link & " ""SYSTEM:" & device & """")
        Do Until IO.File.Exists(link)
            Threading.Thread.Sleep(50)
        Loop
        If link <> port Then
            Dim mount As Process = Process.Start("sh", "-c ""umount " & port & " 2>/dev/null; mount --bind " & link & " " & port & """")
            mount.WaitForExit()
            If mount.ExitCode <> 0 Then Throw New InvalidOperationException("mount --bind failed")
        End If
        Threading.Thread.Sleep(500)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then f.Dispose()
        If socat IsNot Nothing Then socat.Kill()
    End Sub
End Class
