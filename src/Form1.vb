' Turns the form into an editor for a bell timetable with four day groups: weekdays, Friday,
' Saturday and Sunday. It saves that timetable to four text files and moves it to and from a
' device over a serial port. On load, each group's controls are built in code and then filled from
' its file. A day's bell-count combo decides how many of its 24 hour/minute rows are shown.
' Switching day tabs or closing a duration combo saves the files. The send button sorts and saves
' each day, then streams the files' numbers and the clock to the device; the read button pulls the
' same layout back and rewrites the files.
Imports System.IO.Ports
Public Class Form1
    ''' <summary>
    ''' Hour and minute values for the weekday rows. The device read fills indices 0 to 23 with raw
    ''' bytes, and sorting fills indices 1 to 24 from the combos; each routine fills the indices it
    ''' reads before reading them.
    ''' </summary>
    Public HICI_SAAT(24) As Integer
    Public HICI_DAK(24) As Integer
    ''' <summary>
    ''' Row controls are kept at indices 1 to 24, which the layout loops and every per-row loop use;
    ''' index 0 stays empty.
    ''' </summary>
    Public HICI_SAAT_COMBO(24) As ComboBox
    Public HICI_DAK_COMBO(24) As ComboBox
    ''' <summary>
    ''' Row number labels such as "01-", one per timetable row, indexed like the combos.
    ''' </summary>
    Public HICI_SIRA_LBL(24) As Label
    ''' <summary>
    ''' Column heading labels, one SAAT and one DAKIKA per column; indices 1 to 3 match the three
    ''' columns of eight rows.
    ''' </summary>
    Public H_SAAT_LABEL(3) As Label
    Public H_DAK_LABEL(3) As Label
    ''' <summary>
    ''' The weekday group box that holds every weekday row, heading and combo; the tab handlers
    ''' toggle its visibility.
    ''' </summary>
    Public HICI_GROUPBOX As GroupBox

    ''' <summary>
    ''' The Friday fields mirror the weekday ones; only heading indices 1 to 3 are created and used,
    ''' although the arrays are declared larger.
    ''' </summary>
    Public CUMA_SAAT(24) As Integer
    Public CUMA_DAK(24) As Integer
    Public CUMA_SAAT_COMBO(24) As ComboBox
    Public CUMA_DAK_COMBO(24) As ComboBox
    Public CUMA_SIRA_LBL(24) As Label
    Public C_SAAT_LABEL(6) As Label
    Public C_DAK_LABEL(6) As Label
    Public CUMA_GROUPBOX As GroupBox

    ''' <summary>
    ''' Saturday hour and minute values; like the other days, only indices 0 to 24 are ever written
    ''' or read.
    ''' </summary>
    Public CMRTS_SAAT(32) As Integer
    Public CMRTS_DAK(32) As Integer
    Public CUMARTESI_SAAT_COMBO(24) As ComboBox
    Public CUMARTESI_DAK_COMBO(24) As ComboBox
    Public CUMARTESI_SIRA_LBL(24) As Label
    Public CT_SAAT_LABEL(6) As Label
    Public CT_DAK_LABEL(6) As Label
    Public CUMARTESI_GROUPBOX As GroupBox

    ''' <summary>
    ''' Sunday fields, used the same way as the Saturday ones.
    ''' </summary>
    Public PAZAR_SAAT(32) As Integer
    Public PAZAR_DAK(32) As Integer
    Public PAZAR_SAAT_COMBO(24) As ComboBox
    Public PAZAR_DAK_COMBO(24) As ComboBox
    Public PAZAR_SIRA_LBL(24) As Label
    Public P_SAAT_LABEL(6) As Label
    Public P_DAK_LABEL(6) As Label
    Public PAZAR_GROUPBOX As GroupBox


    ''' <summary>
    ''' Labels shown over the Saturday and Sunday groups when that day's bell count is zero; they
    ''' are created in the Saturday and Sunday layout routines.
    ''' </summary>
    Public P_TATIL As Label
    Public CT_TATIL As Label

    ''' <summary>
    ''' Per-day bell count and duration bytes from the device read, with index 0 to 3 for weekday,
    ''' Friday, Saturday and Sunday, as the file writes show.
    ''' </summary>
    Public ZIL_ADET(4) As Integer
    Public ZIL_SURE(4) As Integer

    ''' <summary>
    ''' Startup order matters: all four layout routines must run before any file is loaded. Loading
    ''' sets the count combos, whose change handlers touch the row controls and the holiday labels.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Serial text is encoded with the system's default code page; every value this form sends
        ' is a single Chr character after a command prefix.
        SerialPort1.Encoding = System.Text.Encoding.Default

        ' Creates the group boxes, headings, row labels and combos; the day arrays hold no
        ' controls until these calls return.
        HAFTAICI_DIZ()
        CUMA_DIZ()
        CUMARTESI_DIZ()
        PAZAR_DIZ()

        ' Each load is followed by its hide routine because setting a count to the value it
        ' already holds raises no change event, so the rows would otherwise keep their
        ' creation-time visibility.
        HAFTA_ICI_YUKLEME()
        HAFTAICI_GIZLE()
        CUMA_YUKLEME()
        CUMA_GIZLE()
        CUMARTESI_YUKLEME()
        CUMARTESI_GIZLE()
        PAZAR_YUKLEME()
        PAZAR_GIZLE()

        ' The holiday labels start hidden whatever the loaded counts are; the Saturday and Sunday
        ' tab handlers re-evaluate them.
        P_TATIL.Visible = False
        CT_TATIL.Visible = False
        YUKLENIYOR.Visible = False
        ProgressBar1.Visible = False
        ' Only the active day's bell-count combo is enabled, starting with weekdays to match the
        ' weekday group shown first.
        HICI_ZIL_ADET.Enabled = True
        CUMA_ZIL_ADET.Enabled = False
        CMRTS_ZIL_ADET.Enabled = False
        PAZAR_ZIL_ADET.Enabled = False
        HICI_GROUPBOX.Visible = True
        CUMA_GROUPBOX.Visible = False
        CUMARTESI_GROUPBOX.Visible = False
        PAZAR_GROUPBOX.Visible = False

        HAFTAICI_BT.BackColor = Color.OrangeRed

        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.Green

        ' The three duration combos share one spot, so the tab handlers can show exactly one by
        ' toggling visibility.
        CUMA_ZIL_SURE.Location = New Point(213, 6)
        CMRTS_ZIL_SURE.Location = New Point(213, 6)
        PAZAR_ZIL_SURE.Location = New Point(213, 6)
    End Sub
    ''' <summary>
    ''' Shows only as many weekday rows as the bell count selects. For example, a count of 10 shows
    ''' rows 1 to 10 and the first two columns' headings.
    ''' </summary>
    Private Sub HAFTAICI_GIZLE()
        For i = 1 To 3
            H_SAAT_LABEL(i).Visible = False
            H_DAK_LABEL(i).Visible = False
        Next
        ' Everything is hidden first, so lowering the count also hides rows that were shown
        ' before.
        For x = 1 To 24
            HICI_SAAT_COMBO(x).Visible = False
            HICI_DAK_COMBO(x).Visible = False
            HICI_SIRA_LBL(x).Visible = False

        Next

        ' The selected index is used directly as the row count, so index 0 (or -1 with nothing
        ' selected) runs no iterations and leaves the group empty of rows.
        For x = 1 To HICI_ZIL_ADET.SelectedIndex

            HICI_SAAT_COMBO(x).Visible = True
            HICI_DAK_COMBO(x).Visible = True
            HICI_SIRA_LBL(x).Visible = True
            ' x starts at 1, so this test always holds inside the loop: the first column's
            ' headings show whenever at least one row is shown.
            If x > 0 Then
                H_SAAT_LABEL(1).Visible = True
                H_DAK_LABEL(1).Visible = True

            End If
            ' Rows 9 to 16 sit in the second column and rows 17 to 24 in the third, hence the
            ' thresholds 8 and 16.
            If x > 8 Then
                H_SAAT_LABEL(2).Visible = True
                H_DAK_LABEL(2).Visible = True

            End If
            If x > 16 Then
                H_SAAT_LABEL(3).Visible = True
                H_DAK_LABEL(3).Visible = True

            End If
        Next
    End Sub
    ''' <summary>
    ''' Same row and heading visibility rule as the weekday version, applied to the Friday controls
    ''' and count.
    ''' </summary>
    Private Sub CUMA_GIZLE()
        For i = 1 To 3
            C_SAAT_LABEL(i).Visible = False
            C_DAK_LABEL(i).Visible = False
        Next
        For x = 1 To 24
            CUMA_SAAT_COMBO(x).Visible = False
            CUMA_DAK_COMBO(x).Visible = False
            CUMA_SIRA_LBL(x).Visible = False

        Next

        For x = 1 To CUMA_ZIL_ADET.SelectedIndex

            CUMA_SAAT_COMBO(x).Visible = True
            CUMA_DAK_COMBO(x).Visible = True
            CUMA_SIRA_LBL(x).Visible = True
            If x > 0 Then
                C_SAAT_LABEL(1).Visible = True
                C_DAK_LABEL(1).Visible = True

            End If
            If x > 8 Then
                C_SAAT_LABEL(2).Visible = True
                C_DAK_LABEL(2).Visible = True

            End If
            If x > 16 Then
                C_SAAT_LABEL(3).Visible = True
                C_DAK_LABEL(3).Visible = True

            End If
        Next
    End Sub
    ''' <summary>
    ''' Same visibility rule for Saturday; the Saturday holiday label is handled by the count change
    ''' handler, not here.
    ''' </summary>
    Private Sub CUMARTESI_GIZLE()
        For i = 1 To 3
            CT_SAAT_LABEL(i).Visible = False
            CT_DAK_LABEL(i).Visible = False
        Next
        For x = 1 To 24
            CUMARTESI_SAAT_COMBO(x).Visible = False
            CUMARTESI_DAK_COMBO(x).Visible = False
            CUMARTESI_SIRA_LBL(x).Visible = False

        Next

        For x = 1 To CMRTS_ZIL_ADET.SelectedIndex

            CUMARTESI_SAAT_COMBO(x).Visible = True
            CUMARTESI_DAK_COMBO(x).Visible = True
            CUMARTESI_SIRA_LBL(x).Visible = True
            If x > 0 Then
                CT_SAAT_LABEL(1).Visible = True
                CT_DAK_LABEL(1).Visible = True

            End If
            If x > 8 Then
                CT_SAAT_LABEL(2).Visible = True
                CT_DAK_LABEL(2).Visible = True

            End If
            If x > 16 Then
                CT_SAAT_LABEL(3).Visible = True
                CT_DAK_LABEL(3).Visible = True

            End If
        Next
    End Sub
    ''' <summary>
    ''' Same visibility rule for Sunday; the Sunday holiday label is handled by the count change
    ''' handler.
    ''' </summary>
    Private Sub PAZAR_GIZLE()
        For i = 1 To 3
            P_SAAT_LABEL(i).Visible = False
            P_DAK_LABEL(i).Visible = False
        Next
        For x = 1 To 24
            PAZAR_SAAT_COMBO(x).Visible = False
            PAZAR_DAK_COMBO(x).Visible = False
            PAZAR_SIRA_LBL(x).Visible = False

        Next

        For x = 1 To PAZAR_ZIL_ADET.SelectedIndex

            PAZAR_SAAT_COMBO(x).Visible = True
            PAZAR_DAK_COMBO(x).Visible = True
            PAZAR_SIRA_LBL(x).Visible = True
            If x > 0 Then
                P_SAAT_LABEL(1).Visible = True
                P_DAK_LABEL(1).Visible = True

            End If
            If x > 8 Then
                P_SAAT_LABEL(2).Visible = True
                P_DAK_LABEL(2).Visible = True

            End If
            If x > 16 Then
                P_SAAT_LABEL(3).Visible = True
                P_DAK_LABEL(3).Visible = True

            End If
        Next

    End Sub
    ''' <summary>
    ''' Reads the weekday file into the combos: the bell-count index, then 24 pairs of hour index
    ''' and minute index, then the duration index, for 50 values in all.
    ''' </summary>
    Private Sub HAFTA_ICI_YUKLEME()
        Dim dosya As Integer
        Dim i As Integer

        dosya = 1
        ' File number 1 is reused by every file routine, so each must close its file before
        ' another opens. A missing file here raises an exception that this routine does not catch.
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\HAFTAICI.txt", OpenMode.Input)

        ' Assigning the count raises the combo's change event when the value differs, which
        ' re-runs the row visibility routine.
        Input(dosya, HICI_ZIL_ADET.SelectedIndex)


        For i = 1 To 24
            Input(dosya, HICI_SAAT_COMBO(i).SelectedIndex)
            Input(dosya, HICI_DAK_COMBO(i).SelectedIndex)
        Next

        ' The duration index is the 50th value; the sender routines stream exactly 50 values, so
        ' this layout must stay in step with them.
        Input(dosya, HICI_ZIL_SURE.SelectedIndex)


        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Writes the weekday combos in the same 50-value order the loader and sender read: count, 24
    ''' hour/minute index pairs, duration.
    ''' </summary>
    Private Sub HAFTA_ICI_KAYDET()
        Dim dosya As Integer
        Dim i As Integer

        dosya = 1
        ' Output mode replaces the file's previous content.
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\HAFTAICI.txt", OpenMode.Output)

        WriteLine(dosya, HICI_ZIL_ADET.SelectedIndex)

        For i = 1 To 24

            WriteLine(dosya, HICI_SAAT_COMBO(i).SelectedIndex)

            WriteLine(dosya, HICI_DAK_COMBO(i).SelectedIndex)


        Next

        WriteLine(dosya, HICI_ZIL_SURE.SelectedIndex)


        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Friday loader; same 50-value layout as the weekday file.
    ''' </summary>
    Private Sub CUMA_YUKLEME()
        Dim dosya As Integer
        Dim i As Integer

        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\CUMA.txt", OpenMode.Input)

        Input(dosya, CUMA_ZIL_ADET.SelectedIndex)


        For i = 1 To 24
            Input(dosya, CUMA_SAAT_COMBO(i).SelectedIndex)
            Input(dosya, CUMA_DAK_COMBO(i).SelectedIndex)
        Next

        Input(dosya, CUMA_ZIL_SURE.SelectedIndex)


        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Friday saver; writes the layout its loader reads.
    ''' </summary>
    Private Sub CUMA_KAYDET()
        Dim dosya As Integer
        Dim i As Integer

        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\CUMA.txt", OpenMode.Output)

        WriteLine(dosya, CUMA_ZIL_ADET.SelectedIndex)


        For i = 1 To 24


            WriteLine(dosya, CUMA_SAAT_COMBO(i).SelectedIndex)

            WriteLine(dosya, CUMA_DAK_COMBO(i).SelectedIndex)


        Next

        WriteLine(dosya, CUMA_ZIL_SURE.SelectedIndex)

        FileClose(dosya)

    End Sub

    ''' <summary>
    ''' Saturday loader; same 50-value layout.
    ''' </summary>
    Private Sub CUMARTESI_YUKLEME()
        Dim dosya As Integer
        Dim i As Integer

        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\CUMARTESI.txt", OpenMode.Input)

        Input(dosya, CMRTS_ZIL_ADET.SelectedIndex)


        For i = 1 To 24
            Input(dosya, CUMARTESI_SAAT_COMBO(i).SelectedIndex)
            Input(dosya, CUMARTESI_DAK_COMBO(i).SelectedIndex)
        Next
        Input(dosya, CMRTS_ZIL_SURE.SelectedIndex)


        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Saturday saver; same layout and order as its loader.
    ''' </summary>
    Private Sub CUMARTESI_KAYDET()
        Dim dosya As Integer
        Dim i As Integer

        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\CUMARTESI.txt", OpenMode.Output)
        WriteLine(dosya, CMRTS_ZIL_ADET.SelectedIndex)
        For i = 1 To 24


            WriteLine(dosya, CUMARTESI_SAAT_COMBO(i).SelectedIndex)

            WriteLine(dosya, CUMARTESI_DAK_COMBO(i).SelectedIndex)


        Next
        WriteLine(dosya, CMRTS_ZIL_SURE.SelectedIndex)

        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Sunday loader; same 50-value layout.
    ''' </summary>
    Private Sub PAZAR_YUKLEME()
        Dim dosya As Integer
        Dim i As Integer

        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\PAZAR.txt", OpenMode.Input)

        Input(dosya, PAZAR_ZIL_ADET.SelectedIndex)
        For i = 1 To 24
            Input(dosya, PAZAR_SAAT_COMBO(i).SelectedIndex)
            Input(dosya, PAZAR_DAK_COMBO(i).SelectedIndex)
        Next
        Input(dosya, PAZAR_ZIL_SURE.SelectedIndex)
        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Sunday saver; same layout and order as its loader.
    ''' </summary>
    Private Sub PAZAR_KAYDET()
        Dim dosya As Integer
        Dim i As Integer

        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\PAZAR.txt", OpenMode.Output)

        WriteLine(dosya, PAZAR_ZIL_ADET.SelectedIndex)

        For i = 1 To 24


            WriteLine(dosya, PAZAR_SAAT_COMBO(i).SelectedIndex)

            WriteLine(dosya, PAZAR_DAK_COMBO(i).SelectedIndex)


        Next
        WriteLine(dosya, PAZAR_ZIL_SURE.SelectedIndex)
        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Builds the weekday group box with three columns of eight rows. Each row has a number label,
    ''' an hour combo and a minute combo. Every combo is filled with its choices and preset to
    ''' 20:00.
    ''' </summary>
    Private Sub HAFTAICI_DIZ()

        ' Every day's group box has the same position and size, so they overlap and the tab
        ' handlers show one at a time.
        Dim GBX As New GroupBox
        GBX.Text = "HAFTAICI"
        With GBX
            .Location = New Point(8, 35)
            .Size = New Size(420, 320)
        End With


        HICI_GROUPBOX = GBX

        Me.Controls.Add(HICI_GROUPBOX)


        Dim SIRA_X As Integer
        Dim SAAT_X As Integer
        Dim SATIR_Y As Integer
        Dim SATIR_ARASI As Integer
        Dim v As Integer
        Dim BASLIK_X As Integer
        Dim BASLIK_Y As Integer


        SIRA_X = 15
        SAAT_X = 30
        SATIR_Y = 40
        SATIR_ARASI = 35
        v = 0
        BASLIK_X = 30
        BASLIK_Y = 25
        Dim j As Integer

        j = 1
        ' SAAT headings go at x = 30, 170 and 310, above each column's hour combos, which start at
        ' the same x values.
        For v = 1 To 3
            Dim LBL As New Label
            LBL.Text = "SAAT"
            LBL.Name = "H_SAAT_LABEL" & v.ToString
            With LBL
                .Location = New Point(BASLIK_X, BASLIK_Y)
                .AutoSize = True

            End With
            LBL.ForeColor = Color.Black
            H_SAAT_LABEL(v) = LBL
            HICI_GROUPBOX.Controls.Add(LBL)

            BASLIK_X = BASLIK_X + 140

        Next
        ' DAKIKA headings start at 75 and also step by 140, so they sit at 75, 215 and 355 above
        ' the minute combos.
        BASLIK_X = 75
        For v = 1 To 3
            Dim LBL As New Label
            LBL.Text = "DAKIKA"
            LBL.Name = "H_DAK_LABEL" & v.ToString
            With LBL
                .Location = New Point(BASLIK_X, BASLIK_Y)
                .AutoSize = True

            End With
            LBL.ForeColor = Color.Black
            H_DAK_LABEL(v) = LBL
            HICI_GROUPBOX.Controls.Add(LBL)

            BASLIK_X = BASLIK_X + 140

        Next

        ' Column k holds rows j to j+7, with j = 1, 9, 17. For example, row 10 is the second row
        ' of column 2: its hour combo is at (170, 75), its minute combo at (220, 75) and its label
        ' at (157, 83).
        For k = 1 To 3



            For sira = j To (j + 7) Step 1

                Dim lbl As New Label

                ' Numbers below 10 get a leading zero so every label reads as two digits, e.g.
                ' "05-".
                If sira < 10 Then
                    lbl.Text = "0" & sira.ToString & "-"
                Else
                    lbl.Text = sira.ToString & "-"

                End If
                lbl.Name = "HICI_SIRA_LBL" & sira.ToString

                ' Both branches set the same location, so one- and two-digit rows are placed
                ' alike.
                If sira < 10 Then
                    With lbl
                        .Location = New Point(SIRA_X - 13, SATIR_Y + 8)

                    End With
                End If

                If sira >= 10 Then
                    With lbl
                        .Location = New Point(SIRA_X - 13, SATIR_Y + 8)

                    End With
                End If
                lbl.AutoSize = True
                lbl.ForeColor = Color.Maroon
                HICI_SIRA_LBL(sira) = lbl
                HICI_GROUPBOX.Controls.Add(lbl)

                ' The hour combo's item index is the hour itself, which is what the files, the
                ' sort and the device transfer store.
                Dim SAAT_CMBO_BOX As New ComboBox
                SAAT_CMBO_BOX.Name = "HICI_SAAT" & sira.ToString
                With SAAT_CMBO_BOX
                    .Location = New Point(SAAT_X, SATIR_Y)

                End With

                SAAT_CMBO_BOX.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
                SAAT_CMBO_BOX.BackColor = Color.Beige
                SAAT_CMBO_BOX.ForeColor = Color.Black
                SAAT_CMBO_BOX.Width = 45
                HICI_SAAT_COMBO(sira) = SAAT_CMBO_BOX
                HICI_GROUPBOX.Controls.Add(SAAT_CMBO_BOX)

                ' The minute combo sits 50 pixels right of the hour combo on the same row.
                Dim DAK_CMBO_BOX As New ComboBox
                DAK_CMBO_BOX.Name = "HICI_DAK" & sira.ToString
                With DAK_CMBO_BOX
                    .Location = New Point(SAAT_X + 50, SATIR_Y)

                End With

                DAK_CMBO_BOX.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
                DAK_CMBO_BOX.BackColor = Color.Beige
                DAK_CMBO_BOX.ForeColor = Color.Black
                DAK_CMBO_BOX.Width = 45
                HICI_DAK_COMBO(sira) = DAK_CMBO_BOX
                HICI_GROUPBOX.Controls.Add(DAK_CMBO_BOX)


                ' Rows are 35 pixels apart, so eight rows span from y = 40 to y = 285 inside the
                ' 320-high box.
                SATIR_Y = SATIR_Y + SATIR_ARASI


            Next
            ' Moving to the next column shifts x by 140 and restarts y at the top row.
            SIRA_X = SIRA_X + 140
            SAAT_X = SAAT_X + 140
            SATIR_Y = 40

            j = j + 8
        Next

        ' Hours are added as 24 items with index 0 to 23; values below 10 are added as zero-padded
        ' strings, so the index, not the text, carries the hour.
        For sira = 1 To 24
            For saat = 0 To 23
                If saat < 10 Then
                    HICI_SAAT_COMBO(sira).Items.Add("0" & saat)
                Else
                    HICI_SAAT_COMBO(sira).Items.Add(saat)
                End If

            Next
            ' Twelve minute items in 5-minute steps, so the index is minutes divided by 5. For
            ' example, index 7 is 35.
            For dakika = 0 To 55 Step 5
                If dakika < 10 Then
                    HICI_DAK_COMBO(sira).Items.Add("0" & dakika)
                Else
                    HICI_DAK_COMBO(sira).Items.Add(dakika)
                End If
            Next

            ' The defaults are index 0 for minutes and index 20 for hours, i.e. 20:00, until a
            ' file load overrides them.
            HICI_DAK_COMBO(sira).SelectedIndex = 0
            HICI_SAAT_COMBO(sira).SelectedIndex = 20

        Next

    End Sub

    ''' <summary>
    ''' Friday layout; identical geometry and item lists to the weekday layout, stored in the Friday
    ''' arrays.
    ''' </summary>
    Private Sub CUMA_DIZ()

        Dim GBX As New GroupBox
        GBX.Text = "CUMA"
        With GBX
            .Location = New Point(8, 35)
            .Size = New Size(420, 320)
        End With


        CUMA_GROUPBOX = GBX

        Me.Controls.Add(GBX)


        Dim SIRA_X As Integer
        Dim SAAT_X As Integer
        Dim SATIR_Y As Integer
        Dim SATIR_ARASI As Integer
        Dim v As Integer
        Dim BASLIK_X As Integer
        Dim BASLIK_Y As Integer


        SIRA_X = 15
        SAAT_X = 30
        SATIR_Y = 40
        SATIR_ARASI = 35
        v = 0
        BASLIK_X = 30
        BASLIK_Y = 25
        Dim j As Integer

        j = 1
        For v = 1 To 3
            Dim LBL As New Label
            LBL.Text = "SAAT"
            LBL.Name = "C_SAAT_LABEL" & v.ToString
            With LBL
                .Location = New Point(BASLIK_X, BASLIK_Y)
                .AutoSize = True

            End With
            LBL.ForeColor = Color.Black
            C_SAAT_LABEL(v) = LBL
            CUMA_GROUPBOX.Controls.Add(LBL)

            BASLIK_X = BASLIK_X + 140

        Next
        BASLIK_X = 75
        For v = 1 To 3
            Dim LBL As New Label
            LBL.Text = "DAKIKA"
            LBL.Name = "C_DAK_LABEL" & v.ToString
            With LBL
                .Location = New Point(BASLIK_X, BASLIK_Y)
                .AutoSize = True

            End With
            LBL.ForeColor = Color.Black
            C_DAK_LABEL(v) = LBL
            CUMA_GROUPBOX.Controls.Add(LBL)

            BASLIK_X = BASLIK_X + 140

        Next

        For k = 1 To 3



            For sira = j To (j + 7) Step 1

                Dim lbl As New Label

                If sira < 10 Then
                    lbl.Text = "0" & sira.ToString & "-"
                Else
                    lbl.Text = sira.ToString & "-"

                End If
                lbl.Name = "CUMA_SIRA_LBL" & sira.ToString

                If sira < 10 Then
                    With lbl
                        .Location = New Point(SIRA_X - 13, SATIR_Y + 8)

                    End With
                End If

                If sira >= 10 Then
                    With lbl
                        .Location = New Point(SIRA_X - 13, SATIR_Y + 8)

                    End With
                End If
                lbl.AutoSize = True
                lbl.ForeColor = Color.Maroon
                CUMA_SIRA_LBL(sira) = lbl
                CUMA_GROUPBOX.Controls.Add(lbl)

                Dim SAAT_CMBO_BOX As New ComboBox
                SAAT_CMBO_BOX.Name = "CUMA_SAAT" & sira.ToString
                With SAAT_CMBO_BOX
                    .Location = New Point(SAAT_X, SATIR_Y)

                End With

                SAAT_CMBO_BOX.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
                SAAT_CMBO_BOX.BackColor = Color.Beige
                SAAT_CMBO_BOX.ForeColor = Color.Black
                SAAT_CMBO_BOX.Width = 45
                CUMA_SAAT_COMBO(sira) = SAAT_CMBO_BOX
                CUMA_GROUPBOX.Controls.Add(SAAT_CMBO_BOX)

                Dim DAK_CMBO_BOX As New ComboBox
                DAK_CMBO_BOX.Name = "CUMA_DAK" & sira.ToString
                With DAK_CMBO_BOX
                    .Location = New Point(SAAT_X + 50, SATIR_Y)

                End With

                DAK_CMBO_BOX.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
                DAK_CMBO_BOX.BackColor = Color.Beige
                DAK_CMBO_BOX.ForeColor = Color.Black
                DAK_CMBO_BOX.Width = 45
                CUMA_DAK_COMBO(sira) = DAK_CMBO_BOX
                CUMA_GROUPBOX.Controls.Add(DAK_CMBO_BOX)


                SATIR_Y = SATIR_Y + SATIR_ARASI


            Next
            SIRA_X = SIRA_X + 140
            SAAT_X = SAAT_X + 140
            SATIR_Y = 40

            j = j + 8
        Next

        For sira = 1 To 24
            For saat = 0 To 23
                If saat < 10 Then
                    CUMA_SAAT_COMBO(sira).Items.Add("0" & saat)
                Else
                    CUMA_SAAT_COMBO(sira).Items.Add(saat)
                End If

            Next
            For dakika = 0 To 55 Step 5
                If dakika < 10 Then
                    CUMA_DAK_COMBO(sira).Items.Add("0" & dakika)
                Else
                    CUMA_DAK_COMBO(sira).Items.Add(dakika)
                End If
            Next

            CUMA_DAK_COMBO(sira).SelectedIndex = 0
            CUMA_SAAT_COMBO(sira).SelectedIndex = 20

        Next

    End Sub
    ''' <summary>
    ''' Saturday layout, the same as the weekday one plus a holiday label laid over the rows.
    ''' </summary>
    Private Sub CUMARTESI_DIZ()

        Dim GBX As New GroupBox
        GBX.Text = "CUMARTESI"
        With GBX
            .Location = New Point(8, 35)
            .Size = New Size(420, 320)
        End With


        CUMARTESI_GROUPBOX = GBX

        Me.Controls.Add(GBX)


        Dim SIRA_X As Integer
        Dim SAAT_X As Integer
        Dim SATIR_Y As Integer
        Dim SATIR_ARASI As Integer
        Dim v As Integer
        Dim BASLIK_X As Integer
        Dim BASLIK_Y As Integer


        SIRA_X = 15
        SAAT_X = 30
        SATIR_Y = 40
        SATIR_ARASI = 35
        v = 0
        BASLIK_X = 30
        BASLIK_Y = 25
        Dim j As Integer

        j = 1
        For v = 1 To 3
            Dim LBL As New Label
            LBL.Text = "SAAT"
            LBL.Name = "CT_SAAT_LABEL" & v.ToString
            With LBL
                .Location = New Point(BASLIK_X, BASLIK_Y)
                .AutoSize = True

            End With
            LBL.ForeColor = Color.Black
            CT_SAAT_LABEL(v) = LBL
            CUMARTESI_GROUPBOX.Controls.Add(LBL)

            BASLIK_X = BASLIK_X + 140

        Next
        BASLIK_X = 75
        For v = 1 To 3
            Dim LBL As New Label
            LBL.Text = "DAKIKA"
            LBL.Name = "CT_DAK_LABEL" & v.ToString
            With LBL
                .Location = New Point(BASLIK_X, BASLIK_Y)
                .AutoSize = True

            End With
            LBL.ForeColor = Color.Black
            CT_DAK_LABEL(v) = LBL
            CUMARTESI_GROUPBOX.Controls.Add(LBL)

            BASLIK_X = BASLIK_X + 140

        Next

        For k = 1 To 3



            For sira = j To (j + 7) Step 1

                Dim lbl As New Label

                If sira < 10 Then
                    lbl.Text = "0" & sira.ToString & "-"
                Else
                    lbl.Text = sira.ToString & "-"

                End If
                lbl.Name = "CUMARTESI_SIRA_LBL" & sira.ToString

                If sira < 10 Then
                    With lbl
                        .Location = New Point(SIRA_X - 13, SATIR_Y + 8)

                    End With
                End If

                If sira >= 10 Then
                    With lbl
                        .Location = New Point(SIRA_X - 13, SATIR_Y + 8)

                    End With
                End If
                lbl.AutoSize = True
                lbl.ForeColor = Color.Maroon
                CUMARTESI_SIRA_LBL(sira) = lbl
                CUMARTESI_GROUPBOX.Controls.Add(lbl)

                Dim SAAT_CMBO_BOX As New ComboBox
                SAAT_CMBO_BOX.Name = "CUMARTESI_SAAT" & sira.ToString
                With SAAT_CMBO_BOX
                    .Location = New Point(SAAT_X, SATIR_Y)

                End With

                SAAT_CMBO_BOX.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
                SAAT_CMBO_BOX.BackColor = Color.Beige
                SAAT_CMBO_BOX.ForeColor = Color.Black
                SAAT_CMBO_BOX.Width = 45
                CUMARTESI_SAAT_COMBO(sira) = SAAT_CMBO_BOX
                CUMARTESI_GROUPBOX.Controls.Add(SAAT_CMBO_BOX)

                Dim DAK_CMBO_BOX As New ComboBox
                DAK_CMBO_BOX.Name = "CUMARTESI_DAK" & sira.ToString
                With DAK_CMBO_BOX
                    .Location = New Point(SAAT_X + 50, SATIR_Y)

                End With

                DAK_CMBO_BOX.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
                DAK_CMBO_BOX.BackColor = Color.Beige
                DAK_CMBO_BOX.ForeColor = Color.Black
                DAK_CMBO_BOX.Width = 45
                CUMARTESI_DAK_COMBO(sira) = DAK_CMBO_BOX
                CUMARTESI_GROUPBOX.Controls.Add(DAK_CMBO_BOX)


                SATIR_Y = SATIR_Y + SATIR_ARASI


            Next
            SIRA_X = SIRA_X + 140
            SAAT_X = SAAT_X + 140
            SATIR_Y = 40

            j = j + 8
        Next

        For sira = 1 To 24
            For saat = 0 To 23
                If saat < 10 Then
                    CUMARTESI_SAAT_COMBO(sira).Items.Add("0" & saat)
                Else
                    CUMARTESI_SAAT_COMBO(sira).Items.Add(saat)
                End If

            Next
            For dakika = 0 To 55 Step 5
                If dakika < 10 Then
                    CUMARTESI_DAK_COMBO(sira).Items.Add("0" & dakika)
                Else
                    CUMARTESI_DAK_COMBO(sira).Items.Add(dakika)
                End If
            Next

            CUMARTESI_DAK_COMBO(sira).SelectedIndex = 0
            CUMARTESI_SAAT_COMBO(sira).SelectedIndex = 20

        Next


        ' The holiday label is 410 pixels wide and starts at x = 5, nearly covering the 420-wide
        ' group; count handlers show it when Saturday has zero bells.
        Dim LBLC As New Label
        LBLC.Name = "CT_TATIL"
        LBLC.Text = "CUMARTESİ TATİL"
        With LBLC
            .Location = New Point(5, 95)
        End With
        LBLC.Font = New Font("Microsoft Sans Serif", 30.3, FontStyle.Bold)
        LBLC.BackColor = Color.Azure
        LBLC.ForeColor = Color.Red
        LBLC.TextAlign = ContentAlignment.TopCenter
        LBLC.Width = 410
        LBLC.Height = 50
        CT_TATIL = LBLC
        CUMARTESI_GROUPBOX.Controls.Add(LBLC)

    End Sub
    ''' <summary>
    ''' Sunday layout, the same as the weekday one plus its own holiday label.
    ''' </summary>
    Private Sub PAZAR_DIZ()

        Dim GBX As New GroupBox
        GBX.Text = "PAZAR"
        With GBX
            .Location = New Point(8, 35)
            .Size = New Size(420, 320)
        End With


        PAZAR_GROUPBOX = GBX

        Me.Controls.Add(GBX)


        Dim SIRA_X As Integer
        Dim SAAT_X As Integer
        Dim SATIR_Y As Integer
        Dim SATIR_ARASI As Integer
        Dim v As Integer
        Dim BASLIK_X As Integer
        Dim BASLIK_Y As Integer


        SIRA_X = 15
        SAAT_X = 30
        SATIR_Y = 40
        SATIR_ARASI = 35
        v = 0
        BASLIK_X = 30
        BASLIK_Y = 25
        Dim j As Integer

        j = 1
        For v = 1 To 3
            Dim LBL As New Label
            LBL.Text = "SAAT"
            LBL.Name = "P_SAAT_LABEL" & v.ToString
            With LBL
                .Location = New Point(BASLIK_X, BASLIK_Y)
                .AutoSize = True

            End With
            LBL.ForeColor = Color.Black
            P_SAAT_LABEL(v) = LBL
            PAZAR_GROUPBOX.Controls.Add(LBL)

            BASLIK_X = BASLIK_X + 140

        Next
        BASLIK_X = 75
        For v = 1 To 3
            Dim LBL As New Label
            LBL.Text = "DAKIKA"
            LBL.Name = "P_DAK_LABEL" & v.ToString
            With LBL
                .Location = New Point(BASLIK_X, BASLIK_Y)
                .AutoSize = True

            End With
            LBL.ForeColor = Color.Black
            P_DAK_LABEL(v) = LBL
            PAZAR_GROUPBOX.Controls.Add(LBL)

            BASLIK_X = BASLIK_X + 140

        Next

        For k = 1 To 3



            For sira = j To (j + 7) Step 1

                Dim lbl As New Label

                If sira < 10 Then
                    lbl.Text = "0" & sira.ToString & "-"
                Else
                    lbl.Text = sira.ToString & "-"

                End If
                lbl.Name = "PAZAR_SIRA_LBL" & sira.ToString

                If sira < 10 Then
                    With lbl
                        .Location = New Point(SIRA_X - 13, SATIR_Y + 8)

                    End With
                End If

                If sira >= 10 Then
                    With lbl
                        .Location = New Point(SIRA_X - 13, SATIR_Y + 8)

                    End With
                End If
                lbl.AutoSize = True
                lbl.ForeColor = Color.Maroon
                PAZAR_SIRA_LBL(sira) = lbl
                PAZAR_GROUPBOX.Controls.Add(lbl)

                Dim SAAT_CMBO_BOX As New ComboBox
                SAAT_CMBO_BOX.Name = "PAZAR_SAAT" & sira.ToString
                With SAAT_CMBO_BOX
                    .Location = New Point(SAAT_X, SATIR_Y)

                End With

                SAAT_CMBO_BOX.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
                SAAT_CMBO_BOX.BackColor = Color.Beige
                SAAT_CMBO_BOX.ForeColor = Color.Black
                SAAT_CMBO_BOX.Width = 45
                PAZAR_SAAT_COMBO(sira) = SAAT_CMBO_BOX
                PAZAR_GROUPBOX.Controls.Add(SAAT_CMBO_BOX)

                Dim DAK_CMBO_BOX As New ComboBox
                DAK_CMBO_BOX.Name = "PAZAR_DAK" & sira.ToString
                With DAK_CMBO_BOX
                    .Location = New Point(SAAT_X + 50, SATIR_Y)

                End With

                DAK_CMBO_BOX.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
                DAK_CMBO_BOX.BackColor = Color.Beige
                DAK_CMBO_BOX.ForeColor = Color.Black
                DAK_CMBO_BOX.Width = 45
                PAZAR_DAK_COMBO(sira) = DAK_CMBO_BOX
                PAZAR_GROUPBOX.Controls.Add(DAK_CMBO_BOX)


                SATIR_Y = SATIR_Y + SATIR_ARASI


            Next
            SIRA_X = SIRA_X + 140
            SAAT_X = SAAT_X + 140
            SATIR_Y = 40

            j = j + 8
        Next

        For sira = 1 To 24
            For saat = 0 To 23
                If saat < 10 Then
                    PAZAR_SAAT_COMBO(sira).Items.Add("0" & saat)
                Else
                    PAZAR_SAAT_COMBO(sira).Items.Add(saat)
                End If

            Next
            For dakika = 0 To 55 Step 5
                If dakika < 10 Then
                    PAZAR_DAK_COMBO(sira).Items.Add("0" & dakika)
                Else
                    PAZAR_DAK_COMBO(sira).Items.Add(dakika)
                End If
            Next

            PAZAR_DAK_COMBO(sira).SelectedIndex = 0
            PAZAR_SAAT_COMBO(sira).SelectedIndex = 20

        Next


        ' The Sunday holiday label is narrower than the Saturday one (350 at x = 40); it is shown
        ' when the Sunday count is zero.
        Dim LBLC As New Label
        LBLC.Name = "P_TATIL"
        LBLC.Text = "PAZAR TATİL"
        With LBLC
            .Location = New Point(40, 95)
        End With
        LBLC.Font = New Font("Microsoft Sans Serif", 30.3, FontStyle.Bold)
        LBLC.BackColor = Color.Azure
        LBLC.ForeColor = Color.Red
        LBLC.TextAlign = ContentAlignment.TopCenter
        LBLC.Width = 350
        LBLC.Height = 50
        P_TATIL = LBLC
        PAZAR_GROUPBOX.Controls.Add(LBLC)

    End Sub

    ''' <summary>
    ''' Hover and leave handlers only swap the button colour between chocolate and green.
    ''' </summary>
    Private Sub GONDER_BUTON_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles GONDER_BUTON.MouseHover
        GONDER_BUTON.BackColor = Color.Chocolate

    End Sub

    Private Sub GONDER_BUTON_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GONDER_BUTON.MouseLeave
        GONDER_BUTON.BackColor = Color.Green

    End Sub

    Private Sub Button2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseHover
        Button2.BackColor = Color.Chocolate

    End Sub

    Private Sub Button2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseLeave
        Button2.BackColor = Color.Green

    End Sub

    ''' <summary>
    ''' Switching to weekdays saves the other three days' files first, then enables only the weekday
    ''' count, marks this tab's button orange-red and shows only the weekday group and duration
    ''' combo.
    ''' </summary>
    Private Sub HAFTAICI_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HAFTAICI_BT.Click
        ' Saving here keeps the files in step with the Friday, Saturday and Sunday combos before
        ' their controls are hidden.
        CUMA_KAYDET()
        CUMARTESI_KAYDET()
        PAZAR_KAYDET()
        HICI_ZIL_ADET.Enabled = True
        CUMA_ZIL_ADET.Enabled = False
        CMRTS_ZIL_ADET.Enabled = False
        PAZAR_ZIL_ADET.Enabled = False
        HAFTAICI_BT.BackColor = Color.OrangeRed


        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.Green
        HICI_GROUPBOX.Visible = True
        CUMA_GROUPBOX.Visible = False
        CUMARTESI_GROUPBOX.Visible = False
        PAZAR_GROUPBOX.Visible = False

        ' Only the weekday duration combo is shown, since all four share one position on the form.
        HICI_ZIL_SURE.Visible = True
        CUMA_ZIL_SURE.Visible = False
        CMRTS_ZIL_SURE.Visible = False
        PAZAR_ZIL_SURE.Visible = False
    End Sub

    ''' <summary>
    ''' Friday tab: saves the other days, enables only the Friday count and shows only the Friday
    ''' group and duration combo.
    ''' </summary>
    Private Sub CUMA_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CUMA_BT.Click
        HAFTA_ICI_KAYDET()

        CUMARTESI_KAYDET()
        PAZAR_KAYDET()
        HICI_ZIL_ADET.Enabled = False
        CUMA_ZIL_ADET.Enabled = True
        CMRTS_ZIL_ADET.Enabled = False
        PAZAR_ZIL_ADET.Enabled = False
        HAFTAICI_BT.BackColor = Color.Green

        CUMA_BT.BackColor = Color.OrangeRed
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.Green
        HICI_GROUPBOX.Visible = False
        CUMA_GROUPBOX.Visible = True
        CUMARTESI_GROUPBOX.Visible = False
        PAZAR_GROUPBOX.Visible = False

        HICI_ZIL_SURE.Visible = False
        CUMA_ZIL_SURE.Visible = True
        CMRTS_ZIL_SURE.Visible = False
        PAZAR_ZIL_SURE.Visible = False
    End Sub

    ''' <summary>
    ''' Saturday tab: saves the other days, shows only the Saturday controls and re-evaluates the
    ''' holiday label.
    ''' </summary>
    Private Sub CUMARTESI_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CUMARTESI_BT.Click
        HAFTA_ICI_KAYDET()

        CUMA_KAYDET()
        PAZAR_KAYDET()

        HICI_ZIL_ADET.Enabled = False
        CUMA_ZIL_ADET.Enabled = False
        CMRTS_ZIL_ADET.Enabled = True
        PAZAR_ZIL_ADET.Enabled = False
        HAFTAICI_BT.BackColor = Color.Green

        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.OrangeRed
        PAZAR_BT.BackColor = Color.Green
        HICI_GROUPBOX.Visible = False
        CUMA_GROUPBOX.Visible = False
        CUMARTESI_GROUPBOX.Visible = True
        PAZAR_GROUPBOX.Visible = False

        HICI_ZIL_SURE.Visible = False
        CUMA_ZIL_SURE.Visible = False
        CMRTS_ZIL_SURE.Visible = True
        PAZAR_ZIL_SURE.Visible = False
        ' A count of zero means no Saturday bells, so the holiday label covers the empty group;
        ' any positive count hides it.
        If CMRTS_ZIL_ADET.SelectedIndex = 0 Then
            CT_TATIL.Visible = True
        End If
        If CMRTS_ZIL_ADET.SelectedIndex > 0 Then
            CT_TATIL.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sunday tab: saves the other days, shows only the Sunday controls and re-evaluates the Sunday
    ''' holiday label from the count.
    ''' </summary>
    Private Sub PAZAR_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAZAR_BT.Click
        HAFTA_ICI_KAYDET()

        CUMA_KAYDET()
        CUMARTESI_KAYDET()

        HICI_ZIL_ADET.Enabled = False
        CUMA_ZIL_ADET.Enabled = False
        CMRTS_ZIL_ADET.Enabled = False
        PAZAR_ZIL_ADET.Enabled = True
        HAFTAICI_BT.BackColor = Color.Green

        CUMA_BT.BackColor = Color.Green
        CUMARTESI_BT.BackColor = Color.Green
        PAZAR_BT.BackColor = Color.OrangeRed
        HICI_GROUPBOX.Visible = False
        CUMA_GROUPBOX.Visible = False
        CUMARTESI_GROUPBOX.Visible = False
        PAZAR_GROUPBOX.Visible = True

        HICI_ZIL_SURE.Visible = False
        CUMA_ZIL_SURE.Visible = False
        CMRTS_ZIL_SURE.Visible = False
        PAZAR_ZIL_SURE.Visible = True
        If PAZAR_ZIL_ADET.SelectedIndex = 0 Then
            P_TATIL.Visible = True
        End If
        If PAZAR_ZIL_ADET.SelectedIndex > 0 Then
            P_TATIL.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Refreshes the clock, date and Turkish weekday name on each timer tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' TimeOfDay holds the current time of day; the date goes separately to TARIH_TEXT as
        ' day:month:year with colons.
        SAAT_TEXT.Text = TimeOfDay
        TARIH_TEXT.Text = Date.Now.ToString("dd:MM:yyyy")

        ' Maps the system weekday to its Turkish name; the seven cases cover every DayOfWeek
        ' value.
        Select Case Now.DayOfWeek
            Case DayOfWeek.Sunday
                GUN_TEXT.Text = "Pazar"
            Case DayOfWeek.Monday
                GUN_TEXT.Text = "Pazartesi"
            Case DayOfWeek.Tuesday
                GUN_TEXT.Text = "Salı"
            Case DayOfWeek.Wednesday
                GUN_TEXT.Text = "Çarşamba"
            Case DayOfWeek.Thursday
                GUN_TEXT.Text = "Perşembe"
            Case DayOfWeek.Friday
                GUN_TEXT.Text = "Cuma"
            Case DayOfWeek.Saturday
                GUN_TEXT.Text = "Cumartesi"
        End Select
    End Sub

    ''' <summary>
    ''' Closing a duration drop-down saves that day's file, so the duration change is stored at
    ''' once.
    ''' </summary>
    Private Sub HICI_ZIL_SURE_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles HICI_ZIL_SURE.DropDownClosed
        HAFTA_ICI_KAYDET()

    End Sub

    Private Sub CUMA_ZIL_SURE_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CUMA_ZIL_SURE.DropDownClosed
        CUMA_KAYDET()


    End Sub

    Private Sub CMRTS_ZIL_SURE_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMRTS_ZIL_SURE.DropDownClosed
        CUMARTESI_KAYDET()

    End Sub

    Private Sub PAZAR_ZIL_SURE_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles PAZAR_ZIL_SURE.DropDownClosed
        PAZAR_KAYDET()

    End Sub

    ''' <summary>
    ''' A new bell count immediately shows or hides rows to match.
    ''' </summary>
    Private Sub HICI_ZIL_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HICI_ZIL_ADET.SelectedIndexChanged
        HAFTAICI_GIZLE()

    End Sub

    Private Sub CUMA_ZIL_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CUMA_ZIL_ADET.SelectedIndexChanged
        CUMA_GIZLE()

    End Sub

    ''' <summary>
    ''' Saturday count changes also toggle the holiday label: shown at zero bells, hidden for any
    ''' positive count.
    ''' </summary>
    Private Sub CMRTS_ZIL_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMRTS_ZIL_ADET.SelectedIndexChanged
        CUMARTESI_GIZLE()
        If CMRTS_ZIL_ADET.SelectedIndex = 0 Then
            CT_TATIL.Visible = True
        End If
        If CMRTS_ZIL_ADET.SelectedIndex > 0 Then
            CT_TATIL.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same as the Saturday handler, for the Sunday rows and holiday label.
    ''' </summary>
    Private Sub PAZAR_ZIL_ADET_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAZAR_ZIL_ADET.SelectedIndexChanged
        PAZAR_GIZLE()
        If PAZAR_ZIL_ADET.SelectedIndex = 0 Then
            P_TATIL.Visible = True
        End If
        If PAZAR_ZIL_ADET.SelectedIndex > 0 Then
            P_TATIL.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Closing the port drop-down rebuilds its list, so ports plugged in since the last refresh
    ''' appear.
    ''' </summary>
    Private Sub COMPORT_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles COMPORT.DropDownClosed
        COMPORT_AYARLA()

    End Sub
    ''' <summary>
    ''' Rebuilds the port list on every call and selects the last port found, unless the port
    ''' chosen before is still listed, which stays selected. If listing fails or finds nothing, a
    ''' message is shown and COMPORT.Text stays empty, which makes both serial routines return early.
    ''' </summary>
    Private Sub COMPORT_AYARLA()
        Dim secili As String = COMPORT.Text
        COMPORT.Items.Clear()
        Dim Port As String
        Dim adet As Integer = 0
        COMPORT.Text = ""
        ' An exception while listing ports is discarded; adet keeps the number of ports added
        ' before the failure.
        Try

            For Each Port In SerialPort.GetPortNames()
                adet = adet + 1
                COMPORT.Items.Add(Port)
            Next

        Catch es As Exception

        End Try
        If adet = 0 Then

            MsgBox("   Comport Bulunamadı  " & vbNewLine & vbNewLine & "TEKNIK DESTEK ICIN:" & vbNewLine & "    0212 555 00 00", , "Comport")

        End If

        ' For any count above zero this chain selects index adet - 1. For example, three ports
        ' select index 2.
        If adet = 1 Then
            COMPORT.SelectedIndex = 0
        End If
        If adet = 2 Then
            COMPORT.SelectedIndex = 1
        End If
        If adet = 3 Then
            COMPORT.SelectedIndex = 2
        End If
        If adet = 4 Then
            COMPORT.SelectedIndex = 3
        End If

        If adet = 5 Then
            COMPORT.SelectedIndex = 4
        End If
        If adet > 5 Then
            COMPORT.SelectedIndex = adet - 1
        End If
        If COMPORT.Items.Contains(secili) Then
            COMPORT.SelectedItem = secili
        End If
    End Sub

    ''' <summary>
    ''' Reads the whole timetable from the device. It wakes the device, requests five blocks, checks
    ''' for empty memory, rewrites the four day files from the bytes and reloads the combos from
    ''' them.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        COMPORT_AYARLA()


        ' An empty port text means no port was found, so nothing is opened.
        If COMPORT.Text = "" Then
            Exit Sub
        End If
        ' Each ReadByte below waits at most 2000 ms before throwing the timeout that the Catch
        ' turns into a message.
        SerialPort1.PortName = COMPORT.Text
        SerialPort1.ReadTimeout = 2000
        SerialPort1.BaudRate = 9600

        SerialPort1.Open()
        Threading.Thread.Sleep(10)
        YUKLENIYOR.Text = "OKUNUYOR"
        YUKLENIYOR.Visible = True
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = 300
        ProgressBar1.Value = 0

        Dim i As Integer
        Dim j As Integer
        Dim w As Integer
        Dim y As Integer
        Dim x As Integer
        Dim k As Integer

        ' The DEF command with character 14 is sent 33 times, 15 ms apart.
        For i = 0 To 10

            SerialPort1.Write("DEF" & Chr(14))
            Threading.Thread.Sleep(15)
            SerialPort1.Write("DEF" & Chr(14))
            Threading.Thread.Sleep(15)
            SerialPort1.Write("DEF" & Chr(14))
            Threading.Thread.Sleep(15)
        Next

        Try

            ' After a two-second wait, anything already received is discarded, so the first
            ' ReadByte starts at the reply to the request that follows.
            Threading.Thread.Sleep(2000)
            SerialPort1.DiscardInBuffer()
            ' Each DTA with character 15 requests one block. The first block holds 24 weekday
            ' hour/minute byte pairs, read in the order the device sends them.
            SerialPort1.Write("DTA" & Chr(15))

            ' Device entries 0 to 23 land at indices 0 to 23; the file writes later turn entry 0
            ' into form row 1.
            For j = 0 To 23

                HICI_SAAT(j) = SerialPort1.ReadByte
                HICI_DAK(j) = SerialPort1.ReadByte

            Next
            Threading.Thread.Sleep(1500)

            ' Friday, Saturday and Sunday blocks follow the same request-then-48-reads pattern,
            ' each after a 1.5-second pause.
            SerialPort1.Write("DTA" & Chr(15))

            For w = 0 To 23

                CUMA_SAAT(w) = SerialPort1.ReadByte
                CUMA_DAK(w) = SerialPort1.ReadByte
            Next

            ProgressBar1.Value = ProgressBar1.Value + 50
            Threading.Thread.Sleep(1500)


            SerialPort1.Write("DTA" & Chr(15))

            For y = 0 To 23

                CMRTS_SAAT(y) = SerialPort1.ReadByte
                CMRTS_DAK(y) = SerialPort1.ReadByte
            Next


            ProgressBar1.Value = ProgressBar1.Value + 50

            Threading.Thread.Sleep(1500)


            SerialPort1.Write("DTA" & Chr(15))

            For x = 0 To 23


                PAZAR_SAAT(x) = SerialPort1.ReadByte
                PAZAR_DAK(x) = SerialPort1.ReadByte
            Next


            ProgressBar1.Value = ProgressBar1.Value + 50

            Threading.Thread.Sleep(1500)

            ' The fifth block carries four byte pairs, duration then count, for weekday, Friday,
            ' Saturday and Sunday in that order.
            SerialPort1.Write("DTA" & Chr(15))

            For k = 0 To 3

                ZIL_SURE(k) = SerialPort1.ReadByte
                ZIL_ADET(k) = SerialPort1.ReadByte

            Next

            ProgressBar1.Value = ProgressBar1.Value + 50

        Catch ex As TimeoutException
            ' Only a TimeoutException is handled. It hides the progress display, closes the port
            ' and returns before any file is opened, so the day files keep their content.
            MsgBox("Cihaz İle Baglantı Yok" & vbNewLine & vbNewLine & "TEKNIK DESTEK ICIN:" & vbNewLine & " 0212 555 00 00", , "TIME OUT")
            YUKLENIYOR.Visible = False
            ProgressBar1.Visible = False
            SerialPort1.Close()
            Exit Sub
        End Try
        ' The port is closed before validation and file writing, so a later exit leaves no port
        ' open.
        SerialPort1.Close()


        For j = 0 To 23
            ' Every day block is checked. A 255 in any of its hour or minute bytes is treated as
            ' empty device memory. The method stops before opening any file, so the
            ' local day files keep their previous content.
            If HICI_SAAT(j) = 255 Or HICI_DAK(j) = 255 Or CUMA_SAAT(j) = 255 Or CUMA_DAK(j) = 255 Or _
                CMRTS_SAAT(j) = 255 Or CMRTS_DAK(j) = 255 Or PAZAR_SAAT(j) = 255 Or PAZAR_DAK(j) = 255 Then
                MsgBox("Bu cıhazın hafızası boş", , "İlk yukleme yapılmalı")
                YUKLENIYOR.Visible = False
                ProgressBar1.Visible = False
                Exit Sub

            End If
        Next
        Dim dosya As Integer

        dosya = 1
        ' The device bytes are written in the 50-value file layout: count, 24 hour/minute pairs,
        ' duration. This keeps the loaders and senders unchanged.
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\HAFTAICI.txt", OpenMode.Output)
        ' The count byte is stored as the combo index directly, e.g. 6 selects index 6.
        WriteLine(dosya, ZIL_ADET(0))
        For i = 0 To 23


            WriteLine(dosya, HICI_SAAT(i))

            ' Minutes are divided by 5 to become a minute combo index. For example, a byte of 35
            ' is written as 7, which the loader selects as "35".
            WriteLine(dosya, HICI_DAK(i) / 5)


        Next
        ' The duration byte minus 4 is stored as the duration combo index. For example, a byte of
        ' 6 becomes index 2.
        WriteLine(dosya, ZIL_SURE(0) - 4)
        FileClose(dosya)

        dosya = 1
        ' Friday uses index 1 of the count and duration arrays; Saturday and Sunday below use 2
        ' and 3.
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\CUMA.txt", OpenMode.Output)
        WriteLine(dosya, ZIL_ADET(1))
        For i = 0 To 23


            WriteLine(dosya, CUMA_SAAT(i))

            WriteLine(dosya, CUMA_DAK(i) / 5)


        Next
        WriteLine(dosya, ZIL_SURE(1) - 4)
        FileClose(dosya)

        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\CUMARTESI.txt", OpenMode.Output)
        WriteLine(dosya, ZIL_ADET(2))
        For i = 0 To 23


            WriteLine(dosya, CMRTS_SAAT(i))

            WriteLine(dosya, CMRTS_DAK(i) / 5)


        Next
        WriteLine(dosya, ZIL_SURE(2) - 4)
        FileClose(dosya)

        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\PAZAR.txt", OpenMode.Output)
        WriteLine(dosya, ZIL_ADET(3))

        For i = 0 To 23


            WriteLine(dosya, PAZAR_SAAT(i))

            WriteLine(dosya, PAZAR_DAK(i) / 5)


        Next
        WriteLine(dosya, ZIL_SURE(3) - 4)
        FileClose(dosya)

        ' Reloading from the freshly written files updates every combo; each load is followed by
        ' its visibility routine for the reason given at startup.
        HAFTA_ICI_YUKLEME()
        HAFTAICI_GIZLE()
        CUMA_YUKLEME()
        CUMA_GIZLE()
        CUMARTESI_YUKLEME()
        CUMARTESI_GIZLE()
        PAZAR_YUKLEME()
        PAZAR_GIZLE()

        ProgressBar1.Value = ProgressBar1.Value + 50

        MsgBox("OKUMA TAMAMLANDI", , " OKUMA ")
        ProgressBar1.Visible = False

        YUKLENIYOR.Visible = False

    End Sub

    ''' <summary>
    ''' Sends the timetable to the device. It sorts and saves every day and refreshes the port list.
    ''' After a handshake it streams the four day files and the current clock.
    ''' </summary>
    Private Sub GONDER_BUTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GONDER_BUTON.Click
        ' Sorting first ensures the files streamed below hold each day's active rows in time
        ' order.
        SIRAYA_DIZ()
        Threading.Thread.Sleep(10)

        HAFTA_ICI_KAYDET()
        CUMA_KAYDET()
        CUMARTESI_KAYDET()
        PAZAR_KAYDET()

        ' Refreshing the list keeps the chosen port if it is still present; an empty result ends
        ' the send before the port is opened.
        COMPORT_AYARLA()



        If COMPORT.Text = "" Then
            Exit Sub
        End If


        YUKLENIYOR.Visible = True
        YUKLENIYOR.Text = "YUKLENIYOR"
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        SerialPort1.PortName = COMPORT.Text
        SerialPort1.BaudRate = 9600

        SerialPort1.ReadTimeout = 2000

        SerialPort1.Open()
        Threading.Thread.Sleep(10)
        Dim j As Integer

        ' The wake-up burst here ends each DEF with a line feed rather than the control character
        ' used by the read routine.
        For j = 0 To 10

            SerialPort1.Write("DEF" & vbLf)
            Threading.Thread.Sleep(15)
            SerialPort1.Write("DEF" & vbLf)
            Threading.Thread.Sleep(15)
            SerialPort1.Write("DEF" & vbLf)
            Threading.Thread.Sleep(15)
        Next
        Dim i As Integer = 0
        ' The empty loop only measures the bytes received. After it, i is BytesToRead + 1, or 1
        ' when nothing arrived.
        For i = 1 To SerialPort1.BytesToRead
        Next


        Try

            ' Since i is BytesToRead + 1, the device counts as connected only when at least three
            ' bytes came back. For example, 3 bytes give i = 4 and pass, while 2 bytes give i = 3
            ' and fail.
            If i > 3 Then
                ProgressBar1.Maximum = 300
                ' Blocks go out in the same order the read routine requests them: weekday, Friday,
                ' Saturday, Sunday, then the clock.
                HAFTA_ICI_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 50
                CUMA_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 50
                CUMARTESI_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 50
                PAZAR_KAYITLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 50
                ZAMAN_AYARLARI_YOLLA()
                ProgressBar1.Value = ProgressBar1.Value + 50
                Threading.Thread.Sleep(1000)

                MsgBox("YUKLEME TAMAMLANDI", , " YUKLEME ")
                ProgressBar1.Visible = False
                YUKLENIYOR.Visible = False
            Else
                ' With too few reply bytes, nothing is sent; the progress display is hidden and
                ' the port is closed.
                MsgBox("Cihaz İle Baglantı Yok" & vbNewLine & vbNewLine & "TEKNIK DESTEK ICIN:" & vbNewLine & " 0212 555 00 00", , "BAGLANTI HATA")
                YUKLENIYOR.Visible = False
                ProgressBar1.Visible = False
                SerialPort1.Close()
            End If
        Catch ex As TimeoutException
            ' A timeout during sending is reported the same way, and the routine returns with the
            ' port closed.
            MsgBox("Cihaz İle Baglantı Yok" & vbNewLine & vbNewLine & "TEKNIK DESTEK ICIN:" & vbNewLine & " 0212 555 00 00", , "TIME OUT")
            YUKLENIYOR.Visible = False
            ProgressBar1.Visible = False
            SerialPort1.Close()
            Exit Sub
        End Try

        YUKLENIYOR.Visible = False

        SerialPort1.Close()

    End Sub

    ''' <summary>
    ''' Streams the weekday file's 50 numbers to the open port in file order. Each goes as the text
    ''' DTA followed by one character whose code is the number.
    ''' </summary>
    Private Sub HAFTA_ICI_KAYITLARI_YOLLA()
        Dim dosya As Integer
        Dim deger1 As Integer
        Dim i As Integer


        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\HAFTAICI.txt", OpenMode.Input)
        ' The 1.5-second pause before each block matches the pacing between blocks in the read
        ' routine.
        Threading.Thread.Sleep(1500)

        ' Exactly 50 values are read, matching the file layout: one count, 48 hour/minute indices
        ' and one duration.
        For i = 0 To 49

            Input(dosya, deger1)
            ' Chr turns the stored index into one character. For example, minute index 7 is sent
            ' as character code 7.
            SerialPort1.Write("DTA" & Chr(deger1))
            Threading.Thread.Sleep(5)
        Next

        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Friday sender; same 50-value stream and pacing as the weekday one.
    ''' </summary>
    Private Sub CUMA_KAYITLARI_YOLLA()
        Dim dosya As Integer
        Dim deger1 As Integer
        Dim i As Integer


        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\CUMA.txt", OpenMode.Input)
        Threading.Thread.Sleep(1500)

        For i = 0 To 49

            Input(dosya, deger1)
            SerialPort1.Write("DTA" & Chr(deger1))
            Threading.Thread.Sleep(5)
        Next


        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Saturday sender; same stream format.
    ''' </summary>
    Private Sub CUMARTESI_KAYITLARI_YOLLA()
        Dim dosya As Integer
        Dim deger1 As Integer
        Dim i As Integer


        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\CUMARTESI.txt", OpenMode.Input)
        Threading.Thread.Sleep(1500)

        For i = 0 To 49

            Input(dosya, deger1)
            SerialPort1.Write("DTA" & Chr(deger1))
            Threading.Thread.Sleep(5)
        Next


        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Sunday sender; same stream format.
    ''' </summary>
    Private Sub PAZAR_KAYITLARI_YOLLA()
        Dim dosya As Integer
        Dim deger1 As Integer
        Dim i As Integer


        dosya = 1
        FileOpen(dosya, Application.StartupPath & "\KAYITLAR\PAZAR.txt", OpenMode.Input)
        Threading.Thread.Sleep(1500)

        For i = 0 To 49

            Input(dosya, deger1)
            SerialPort1.Write("DTA" & Chr(deger1))
            Threading.Thread.Sleep(5)
        Next


        FileClose(dosya)

    End Sub
    ''' <summary>
    ''' Sends the PC clock in one DTA message. Hour, minute, second, weekday number, month, day and
    ''' a two-digit year each go as one character code.
    ''' </summary>
    Private Sub ZAMAN_AYARLARI_YOLLA()
        Threading.Thread.Sleep(1500)
        Dim yil As Integer
        Dim simdi As Date = Now

        ' Subtracting 2000 leaves the year within the century, so it fits a single small character
        ' code.
        yil = (simdi.Year) - 2000
        ' DayOfWeek converts to 0 for Sunday through 6 for Saturday, so the weekday goes out as
        ' that number.
        SerialPort1.Write("DTA" & Chr(simdi.Hour) & Chr(simdi.Minute) & Chr(simdi.Second) & Chr(simdi.DayOfWeek) & Chr(simdi.Month) & Chr(simdi.Day) & Chr(yil))
    End Sub

    ''' <summary>
    ''' The sort button sorts all four days and leaves the result saved.
    ''' </summary>
    Private Sub SIRALA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SIRALA.Click
        SIRAYA_DIZ()

    End Sub
    ''' <summary>
    ''' Each day sort saves, reorders its active rows, saves again and reloads that day's file.
    ''' </summary>
    Private Sub SIRAYA_DIZ()
        HAFTAICI_SIRALA()
        CUMA_SIRALA()
        CUMARTESI_SIRALA()
        PAZAR_SIRALA()
    End Sub
    ''' <summary>
    ''' Puts the active weekday rows in time order. It compares minutes since midnight and moves
    ''' hour and minute values together. It then writes them back to the combos and stores the
    ''' result.
    ''' </summary>
    Private Sub HAFTAICI_SIRALA()
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim dak1 As Integer = 0
        Dim Zaman(24) As Integer
        Dim temp1 As Integer = 0
        Dim temp2 As Integer = 0
        ' Saving first writes the current combos to the file before anything is reordered.
        HAFTA_ICI_KAYDET()


        For x = 1 To 24
            ' Minutes since midnight decide the order. For example, hour index 8 with minute index
            ' 7 gives 8*60 + 35 = 515.
            Zaman(x) = HICI_SAAT_COMBO(x).SelectedIndex * 60 + HICI_DAK_COMBO(x).SelectedIndex * 5
        Next
        ' The minute is kept in real minutes (index times 5) during the sort and divided back when
        ' the combos are set.
        For x = 1 To 24
            HICI_SAAT(x) = HICI_SAAT_COMBO(x).SelectedIndex
            HICI_DAK(x) = HICI_DAK_COMBO(x).SelectedIndex * 5
        Next

        ' Exchange sort over the rows up to the bell count. Rows beyond it keep their places, so
        ' their default 20:00 cannot move ahead of a later bell.
        For x = 1 To HICI_ZIL_ADET.SelectedIndex
            For y = x + 1 To HICI_ZIL_ADET.SelectedIndex
                ' Only a strictly greater time swaps, so rows with equal times keep their order
                ' relative to each other.
                If Zaman(x) > Zaman(y) Then

                    temp1 = Zaman(x)
                    temp2 = HICI_SAAT(x)
                    dak1 = HICI_DAK(x)

                    Zaman(x) = Zaman(y)
                    HICI_SAAT(x) = HICI_SAAT(y)
                    HICI_DAK(x) = HICI_DAK(y)

                    Zaman(y) = temp1
                    HICI_SAAT(y) = temp2
                    HICI_DAK(y) = dak1

                End If
            Next

        Next

        ' All 24 rows are written back; hidden rows past the count get their own values again
        ' unchanged.
        For x = 1 To 24
            HICI_SAAT_COMBO(x).SelectedIndex = HICI_SAAT(x)
            HICI_DAK_COMBO(x).SelectedIndex = CInt(HICI_DAK(x) / 5)
        Next

        ' Saving then reloading makes the file and combos agree, and the load re-runs row
        ' visibility when the count differs.
        HAFTA_ICI_KAYDET()
        HAFTA_ICI_YUKLEME()

    End Sub
    ''' <summary>
    ''' Friday sort; same method as the weekday sort, with no early exit when the count is zero.
    ''' </summary>
    Private Sub CUMA_SIRALA()
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim dak1 As Integer = 0
        Dim Zaman(24) As Integer
        Dim temp1 As Integer = 0
        Dim temp2 As Integer = 0
        CUMA_KAYDET()


        For x = 1 To 24
            Zaman(x) = CUMA_SAAT_COMBO(x).SelectedIndex * 60 + CUMA_DAK_COMBO(x).SelectedIndex * 5
        Next
        For x = 1 To 24
            CUMA_SAAT(x) = CUMA_SAAT_COMBO(x).SelectedIndex
            CUMA_DAK(x) = CUMA_DAK_COMBO(x).SelectedIndex * 5
        Next

        For x = 1 To CUMA_ZIL_ADET.SelectedIndex
            For y = x + 1 To CUMA_ZIL_ADET.SelectedIndex
                If Zaman(x) > Zaman(y) Then

                    temp1 = Zaman(x)
                    temp2 = CUMA_SAAT(x)
                    dak1 = CUMA_DAK(x)

                    Zaman(x) = Zaman(y)
                    CUMA_SAAT(x) = CUMA_SAAT(y)
                    CUMA_DAK(x) = CUMA_DAK(y)

                    Zaman(y) = temp1
                    CUMA_SAAT(y) = temp2
                    CUMA_DAK(y) = dak1

                End If
            Next

        Next

        For x = 1 To 24
            CUMA_SAAT_COMBO(x).SelectedIndex = CUMA_SAAT(x)
            CUMA_DAK_COMBO(x).SelectedIndex = CInt(CUMA_DAK(x) / 5)
        Next

        CUMA_KAYDET()
        CUMA_YUKLEME()

    End Sub
    ''' <summary>
    ''' Saturday sort; same method as the weekday sort, but a zero count returns right after saving.
    ''' </summary>
    Private Sub CUMARTESI_SIRALA()
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim dak1 As Integer = 0
        Dim Zaman(24) As Integer
        Dim temp1 As Integer = 0
        Dim temp2 As Integer = 0
        CUMARTESI_KAYDET()
        ' At zero bells there is nothing to order, so only the save above takes effect.
        If CMRTS_ZIL_ADET.SelectedIndex = 0 Then
            Exit Sub
        End If

        For x = 1 To 24
            Zaman(x) = CUMARTESI_SAAT_COMBO(x).SelectedIndex * 60 + CUMARTESI_DAK_COMBO(x).SelectedIndex * 5
        Next
        For x = 1 To 24
            CMRTS_SAAT(x) = CUMARTESI_SAAT_COMBO(x).SelectedIndex
            CMRTS_DAK(x) = CUMARTESI_DAK_COMBO(x).SelectedIndex * 5
        Next

        For x = 1 To CMRTS_ZIL_ADET.SelectedIndex
            For y = x + 1 To CMRTS_ZIL_ADET.SelectedIndex
                If Zaman(x) > Zaman(y) Then

                    temp1 = Zaman(x)
                    temp2 = CMRTS_SAAT(x)
                    dak1 = CMRTS_DAK(x)

                    Zaman(x) = Zaman(y)
                    CMRTS_SAAT(x) = CMRTS_SAAT(y)
                    CMRTS_DAK(x) = CMRTS_DAK(y)

                    Zaman(y) = temp1
                    CMRTS_SAAT(y) = temp2
                    CMRTS_DAK(y) = dak1

                End If
            Next

        Next

        For x = 1 To 24
            CUMARTESI_SAAT_COMBO(x).SelectedIndex = CMRTS_SAAT(x)
            CUMARTESI_DAK_COMBO(x).SelectedIndex = CInt(CMRTS_DAK(x) / 5)
        Next

        CUMARTESI_KAYDET()
        CUMARTESI_YUKLEME()

    End Sub
    ''' <summary>
    ''' Sunday sort; like Saturday, a zero count returns after saving, otherwise the rows are sorted
    ''' and stored.
    ''' </summary>
    Private Sub PAZAR_SIRALA()
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim dak1 As Integer = 0
        Dim Zaman(24) As Integer
        Dim temp1 As Integer = 0
        Dim temp2 As Integer = 0
        PAZAR_KAYDET()
        If PAZAR_ZIL_ADET.SelectedIndex = 0 Then
            Exit Sub
        End If

        For x = 1 To 24
            Zaman(x) = PAZAR_SAAT_COMBO(x).SelectedIndex * 60 + PAZAR_DAK_COMBO(x).SelectedIndex * 5
        Next
        For x = 1 To 24
            PAZAR_SAAT(x) = PAZAR_SAAT_COMBO(x).SelectedIndex
            PAZAR_DAK(x) = PAZAR_DAK_COMBO(x).SelectedIndex * 5
        Next

        For x = 1 To PAZAR_ZIL_ADET.SelectedIndex
            For y = x + 1 To PAZAR_ZIL_ADET.SelectedIndex
                If Zaman(x) > Zaman(y) Then

                    temp1 = Zaman(x)
                    temp2 = PAZAR_SAAT(x)
                    dak1 = PAZAR_DAK(x)

                    Zaman(x) = Zaman(y)
                    PAZAR_SAAT(x) = PAZAR_SAAT(y)
                    PAZAR_DAK(x) = PAZAR_DAK(y)

                    Zaman(y) = temp1
                    PAZAR_SAAT(y) = temp2
                    PAZAR_DAK(y) = dak1

                End If
            Next
        Next

        For x = 1 To 24


            PAZAR_SAAT_COMBO(x).SelectedIndex = PAZAR_SAAT(x)
            PAZAR_DAK_COMBO(x).SelectedIndex = CInt(PAZAR_DAK(x) / 5)
        Next

        PAZAR_KAYDET()
        PAZAR_YUKLEME()

    End Sub

    ''' <summary>
    ''' Both link labels hand a web address to Process.Start, which opens it with the system's
    ''' default handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://alvinix.com/destek-merkezi/")
    End Sub


    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("https://alvinix.com")

    End Sub
End Class
