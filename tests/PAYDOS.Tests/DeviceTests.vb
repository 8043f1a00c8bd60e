''' <summary>CİHAZA GÖNDER, CİHAZDAN OKU and CMPORT against a device behind the serial port.</summary>
Public Class DeviceTests
    Inherits FormTest

    ''' <summary>
    ''' Each of these tests uploads to or reads from a device on the serial port and checks the
    ''' message-box captions, the form's rows and the day files that result.
    ''' </summary>
    <Fact>
    Public Sub Send_UploadsTheScheduleAndTheClock()
        WriteDay("HAFTAICI", 2, "12:30", "08:00")
        WriteDay("CUMA", 1, "13:15")
        Plug(StandIn)
        Open()
        C("HICI_ZIL_SURE").SelectedIndex = 3

        Assert.Equal(" YUKLEME |", Answering(Sub() Click("GONDER_BUTON")))
        Dim shown As String = IO.File.ReadAllText(Heard)
        ' Carriage returns are dropped so that the bare line feed after 12:30 proves exactly two
        ' weekday rows were stored, in time order although the file had them reversed.
        Assert.Contains("HAFTAICI ADET 2 SURE 7: 08:00 12:30" & vbLf, shown.Replace(vbCr, ""))
        Assert.Contains("CUMA ADET 1 SURE 4: 13:15", shown)
        Assert.Contains("PAZAR ADET 0 SURE 4:", shown)
        Assert.Contains("TARIH " & Now.ToString("dd.MM.yyyy"), shown)
        Assert.False(C("ProgressBar1").Visible)
    End Sub

    <Fact>
    Public Sub Send_ToADeviceThatDoesNotAnswerSendsNothing()
        ' cat records every byte the form sends but never answers the wake-up with byte 6.
        Plug(Silent)
        Open()

        Assert.Equal("BAGLANTI HATA|", Answering(Sub() Click("GONDER_BUTON")))
        Dim heardBytes As String = IO.File.ReadAllText(Heard)
        Assert.Contains("DEF", heardBytes)
        ' Without that acknowledgement the form has to stop after the wake-up and send no data
        ' blocks.
        Assert.DoesNotContain("DTA", heardBytes)
    End Sub

    <Fact>
    Public Sub Read_LoadsTheDevicesScheduleIntoFilesAndForm()
        WriteDay("HAFTAICI", 2, "08:00", "12:30")
        WriteDay("PAZAR", 1, "10:05")
        Plug(StandIn)
        Open()
        C("HICI_ZIL_SURE").SelectedIndex = 3
        ' This loads the device with the files' schedule, and the form and the weekday file are
        ' then changed so that only a read-back can restore them.
        Answering(Sub() Click("GONDER_BUTON"))
        C("HICI_ZIL_ADET").SelectedIndex = 0
        SetRow(f.HICI_SAAT_COMBO(1), f.HICI_DAK_COMBO(1), "06:00")
        WriteDay("HAFTAICI", 0)

        Assert.Equal(" OKUMA |", Answering(Sub() Click("Button2")))
        Assert.Equal(2, C("HICI_ZIL_ADET").SelectedIndex)
        Assert.Equal("08:00 12:30", Rows("HICI", 2))
        Assert.Equal(3, C("HICI_ZIL_SURE").SelectedIndex)
        Assert.Equal("10:05", Rows("PAZAR", 1))
        ' Minutes are saved in fifths, so 12:30 becomes 12 6, and row 3 keeps the 20:00 that
        ' WriteDay put in the unused rows and the upload carried.
        Assert.StartsWith("2 8 0 12 6 20 0", Lines("HAFTAICI"))
        Assert.EndsWith(" 3", Lines("HAFTAICI"))
    End Sub

    <Fact>
    Public Sub Read_FromAnEmptyDeviceKeepsTheFiles()
        WriteDay("HAFTAICI", 1, "08:00")
        Dim before As String = Lines("HAFTAICI")
        Plug(StandIn)
        Open()

        Assert.Equal("İlk yukleme yapılmalı|", Answering(Sub() Click("Button2")))
        Assert.Equal(before, Lines("HAFTAICI"))
        Assert.Equal("08:00", Rows("HICI", 1))
    End Sub

    <Fact>
    Public Sub Read_FromADeviceWithOnlyTheWeekdayLoadedKeepsTheFiles()
        WriteDay("CUMA", 1, "08:00")
        Dim before As String = Lines("CUMA")
        ' A device that holds only the weekday block (24 rows of 08:00): 255 in the other days.
        IO.File.WriteAllText(Dir & "/partial", "head -c136 >/dev/null; printf '\10\0%.0s' $(seq 24)" & _
            "; for b in 1 2 3; do head -c4 >/dev/null; printf '\377%.0s' $(seq 48); done" & _
            "; head -c4 >/dev/null; printf '\4\1%.0s' 1 2 3 4; cat >/dev/null")
        ' The script drops the form's opening bytes and answers the weekday block with 24 rows of
        ' 8 and 0. After each 4-byte request (DTA and one more byte) it answers the other three
        ' blocks with 255, then the last block with count 1 and ring length 4 for each day.
        Plug("sh " & Dir & "/partial")
        Open()

        Assert.Equal("İlk yukleme yapılmalı|", Answering(Sub() Click("Button2")))
        Assert.Equal(before, Lines("CUMA"))
        Assert.Equal("08:00", Rows("CUMA", 1))
    End Sub

    <Fact>
    Public Sub Read_FromASilentDeviceTimesOutAndKeepsTheFiles()
        WriteDay("CUMA", 1, "08:00")
        Dim before As String = Lines("CUMA")
        Plug(Silent)
        Open()

        ' cat never answers, so the read has to give up rather than wait for data.
        Assert.Equal("TIME OUT|", Answering(Sub() Click("Button2")))
        Assert.Equal(before, Lines("CUMA"))
    End Sub

    <Fact>
    Public Sub ComPortDropDown_ListsAndSelectsThePort()
        Plug(StandIn)
        Open()
        ' Closing the list rescans the serial ports, and the pty bound over PAYDOS_TTY is then the
        ' only one found.
        Raise(C("COMPORT"), "OnDropDownClosed", EventArgs.Empty)

        Assert.Equal({Environment.GetEnvironmentVariable("PAYDOS_TTY")}, CType(C("COMPORT"), ComboBox).Items.Cast(Of String)())
        Assert.Equal(Environment.GetEnvironmentVariable("PAYDOS_TTY"), C("COMPORT").Text)

        ' With a second port listed, the user's choice of the one that is not last stays.
        IO.File.Create("/dev/ttyUSB9").Close()
        Try
            Raise(C("COMPORT"), "OnDropDownClosed", EventArgs.Empty)
            C("COMPORT").SelectedIndex = 0
            Dim chosen As String = C("COMPORT").Text
            Raise(C("COMPORT"), "OnDropDownClosed", EventArgs.Empty)
            ' The created file shows up as a second port, yet the selection of index 0 survives
            ' the rescan.
            Assert.Equal(2, CType(C("COMPORT"), ComboBox).Items.Count)
            Assert.Equal(chosen, C("COMPORT").Text)
        Finally
            IO.File.Delete("/dev/ttyUSB9")
        End Try
    End Sub
End Class
