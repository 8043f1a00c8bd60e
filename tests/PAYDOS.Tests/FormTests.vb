''' <summary>The form's own jobs: start, clock, day buttons, count and ring-length combos, SIRALA, the links.</summary>
Public Class FormTests
    Inherits FormTest

    ''' <summary>
    ''' These tests drive the form directly, with no device, and check which controls are shown and
    ''' enabled, what is written to the day files, and what the clock and links produce.
    ''' </summary>
    <Fact>
    Public Sub Start_BuildsTheDaysAndLoadsTheirFiles()
        WriteDay("HAFTAICI", 3, "08:30", "10:15", "12:00")
        WriteDay("PAZAR", 1, "09:05")
        Open()

        ' Four day group boxes are built, but only the weekday one is shown at start.
        Assert.Equal(4, f.Controls.OfType(Of GroupBox).Count)
        Assert.True(f.HICI_GROUPBOX.Visible)
        Assert.False(f.CUMA_GROUPBOX.Visible Or f.CUMARTESI_GROUPBOX.Visible Or f.PAZAR_GROUPBOX.Visible)
        Assert.Equal("08:30 10:15 12:00", Rows("HICI", 3))
        Assert.True(f.HICI_SAAT_COMBO(3).Visible)
        ' Row controls beyond the loaded count stay hidden, so count 3 shows rows 1 to 3 and no
        ' more.
        Assert.False(f.HICI_SAAT_COMBO(4).Visible)
        Assert.Equal("09:05", Rows("PAZAR", 1))
        Assert.Equal(1, C("PAZAR_ZIL_ADET").SelectedIndex)
        Assert.True(C("HICI_ZIL_ADET").Enabled)
        ' Only the shown day's count combo is enabled, so PAZAR's is disabled even though its rows
        ' were loaded.
        Assert.False(C("PAZAR_ZIL_ADET").Enabled)
    End Sub

    <Fact>
    Public Sub Clock_ShowsTimeDateAndTurkishDay()
        Open()
        Dim until As Date = Now.AddSeconds(3)
        ' The clock fills its fields on a timer tick, so messages are pumped for up to 3 seconds
        ' until the day name appears.
        Do While C("GUN_TEXT").Text = "" And Now < until
            Application.DoEvents()
        Loop

        Assert.Equal(Now.ToString("dd:MM:yyyy"), C("TARIH_TEXT").Text)
        ' DayOfWeek counts from Sunday as 0, so the array of Turkish names starts with Pazar.
        Assert.Equal({"Pazar", "Pazartesi", "Salı", "Çarşamba", "Perşembe", "Cuma", "Cumartesi"}(Now.DayOfWeek), C("GUN_TEXT").Text)
        Assert.Matches("^\d\d:\d\d:\d\d", C("SAAT_TEXT").Text)
    End Sub

    <Fact>
    Public Sub DayButton_SavesTheOtherDaysAndShowsOnlyItsOwn()
        Open()
        SetRow(f.HICI_SAAT_COMBO(1), f.HICI_DAK_COMBO(1), "07:45")
        Click("CUMA_BT")

        ' Switching days writes HAFTAICI even at count 0: first 0, then 07:45 as 7 and 45 \ 5 = 9,
        ' then the untouched row 2 as 20 0.
        Assert.StartsWith("0 7 9 20 0", Lines("HAFTAICI"))
        Assert.True(f.CUMA_GROUPBOX.Visible)
        Assert.False(f.HICI_GROUPBOX.Visible)
        Assert.True(C("CUMA_ZIL_SURE").Visible)
        Assert.False(C("HICI_ZIL_SURE").Visible)
        Assert.True(C("CUMA_ZIL_ADET").Enabled)
        Assert.False(C("HICI_ZIL_ADET").Enabled)
    End Sub

    <Fact>
    Public Sub WeekendButtons_ShowTheHolidayOnlyForCountZero()
        WriteDay("PAZAR", 2, "09:00", "10:00")
        Open()

        Click("CUMARTESI_BT")
        ' Saturday at count 0 shows its holiday label, while Sunday's count of 2 hides it and
        ' shows the rows instead.
        Assert.True(f.CT_TATIL.Visible)
        Click("PAZAR_BT")
        Assert.True(f.PAZAR_GROUPBOX.Visible)
        Assert.False(f.P_TATIL.Visible)
        Assert.True(f.PAZAR_SAAT_COMBO(2).Visible)
    End Sub

    <Fact>
    Public Sub CountCombo_ShowsThatManyRowsWithTheirHeadings()
        Open()
        C("HICI_ZIL_ADET").SelectedIndex = 10
        Assert.True(f.HICI_SAAT_COMBO(10).Visible And f.HICI_DAK_COMBO(10).Visible And f.HICI_SIRA_LBL(10).Visible)
        Assert.False(f.HICI_SAAT_COMBO(11).Visible)
        ' Ten rows bring up the first two column headings but not the third.
        Assert.True(f.H_SAAT_LABEL(2).Visible And f.H_DAK_LABEL(2).Visible)
        Assert.False(f.H_SAAT_LABEL(3).Visible)

        C("HICI_ZIL_ADET").SelectedIndex = 0
        ' Count 0 hides the first row and its heading as well.
        Assert.False(f.HICI_SAAT_COMBO(1).Visible Or f.H_SAAT_LABEL(1).Visible)
    End Sub

    <Fact>
    Public Sub WeekendCountCombo_ShowsTheHolidayAtZero()
        Open()
        Click("CUMARTESI_BT")
        C("CMRTS_ZIL_ADET").SelectedIndex = 17
        Assert.False(f.CT_TATIL.Visible)
        ' On Saturday, 17 rows need the third heading.
        Assert.True(f.CUMARTESI_SAAT_COMBO(17).Visible And f.CT_SAAT_LABEL(3).Visible And f.CT_DAK_LABEL(3).Visible)

        C("CMRTS_ZIL_ADET").SelectedIndex = 0
        Assert.True(f.CT_TATIL.Visible)
        Assert.False(f.CUMARTESI_SAAT_COMBO(1).Visible)
    End Sub

    <Fact>
    Public Sub RingLength_ClosingTheDropDownSavesThatDay()
        Open()
        C("CMRTS_ZIL_SURE").SelectedIndex = 3
        Raise(C("CMRTS_ZIL_SURE"), "OnDropDownClosed", EventArgs.Empty)

        ' Only the day whose drop-down closed is saved with index 3, and CUMA keeps its 0.
        Assert.EndsWith(" 3", Lines("CUMARTESI"))
        Assert.EndsWith(" 0", Lines("CUMA"))
    End Sub

    <Fact>
    Public Sub Sirala_SortsSavesAndReloadsEachDay()
        WriteDay("HAFTAICI", 3, "12:00", "08:30", "10:15")
        WriteDay("CUMA", 2, "13:00", "09:40")
        Open()
        Click("SIRALA")

        Assert.Equal("08:30 10:15 12:00", Rows("HICI", 3))
        ' Sorted rows are written back as hour and minute \ 5: 08:30 is 8 6, 10:15 is 10 3, and
        ' row 4 stays 20 0.
        Assert.StartsWith("3 8 6 10 3 12 0 20 0", Lines("HAFTAICI"))
        Assert.Equal("09:40 13:00", Rows("CUMA", 2))

        C("HICI_ZIL_ADET").SelectedIndex = 4
        SetRow(f.HICI_SAAT_COMBO(4), f.HICI_DAK_COMBO(4), "21:00")
        Click("SIRALA")
        ' A fourth row added later is sorted in after the other three.
        Assert.Equal("08:30 10:15 12:00 21:00", Rows("HICI", 4))
    End Sub

    <Fact>
    Public Sub Sirala_SavesAWeekendHolidayUnsorted()
        WriteDay("CUMARTESI", 0, "12:00", "08:30")
        WriteDay("PAZAR", 2, "12:00", "08:30")
        Open()
        SetRow(f.CUMARTESI_SAAT_COMBO(3), f.CUMARTESI_DAK_COMBO(3), "07:00")
        Click("SIRALA")

        ' Saturday at count 0 is saved as it stands, including the 07:00 set in row 3, while PAZAR
        ' with count 2 is sorted.
        Assert.StartsWith("0 12 0 8 6 7 0", Lines("CUMARTESI"))
        Assert.Equal("08:30 12:00", Rows("PAZAR", 2))
    End Sub

    <Fact>
    Public Sub Links_HandTheSupportAddressesToTheBrowser()
        IO.File.WriteAllText(Dir & "/browser", "echo ""$1"" >>" & Heard)
        IO.File.Delete(Heard)
        ' BROWSER points the opened links at a script that appends each address it is given to
        ' Heard.
        Environment.SetEnvironmentVariable("BROWSER", "sh " & Dir & "/browser")
        Open()
        For Each link As LinkLabel In {C("LinkLabel1"), C("LinkLabel2")}
            Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
        Next
        Dim until As Date = Now.AddSeconds(10)
        ' The browser runs in a separate process, so the test polls for up to 10 seconds until
        ' both addresses are recorded.
        Do Until (IO.File.Exists(Heard) AndAlso IO.File.ReadAllLines(Heard).Length = 2) Or Now > until
            Threading.Thread.Sleep(100)
        Loop

        Dim opened() As String = IO.File.ReadAllLines(Heard)
        Assert.Contains("https://alvinix.com/destek-merkezi/", opened)
        Assert.Contains("https://alvinix.com", opened)
    End Sub
End Class
