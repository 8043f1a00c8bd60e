''' <summary>
''' Stand-in for the bell controller, not the real device: it speaks the serial protocol of
''' Form1.vb on its standard input and output (joined to a pty by socat) and prints what it is
''' sent on standard error. Its memory holds 255 in every byte until a schedule is uploaded.
''' </summary>
Module BellDevice
    ReadOnly GUNLER() As String = {"HAFTAICI", "CUMA", "CUMARTESI", "PAZAR"}
    ' Per day: hour and minute (in minutes) of each of the 24 rows, ring length (seconds), count.
    ReadOnly SAAT(3, 23), DAKIKA(3, 23), SURE(3), ADET(3) As Integer
    ReadOnly giris As IO.Stream = Console.OpenStandardInput()
    ReadOnly cikis As IO.Stream = Console.OpenStandardOutput()

    Function Oku() As Integer
        Dim b As Integer = giris.ReadByte()
        If b < 0 Then End
        Return b
    End Function

    Sub Yaz(ByVal b As Integer)
        cikis.WriteByte(CByte(b))
    End Sub

    Sub Main()
        For g = 0 To 3
            SURE(g) = 255
            ADET(g) = 255
            For s = 0 To 23
                SAAT(g, s) = 255
                DAKIKA(g, s) = 255
            Next
        Next

        Dim son As String = ""
        Dim yukleme As Boolean
        Dim n As Integer
        Dim blok As Integer
        Do
            son = Right(son & ChrW(Oku()), 3)
            If son = "DEF" Then
                ' A line feed opens an upload, Chr(14) a read-back. Each wake-up is answered.
                yukleme = (Oku() = 10)
                n = 0
                blok = 0
                Yaz(6)
                cikis.Flush()
            ElseIf son = "DTA" Then
                son = ""
                If Not yukleme Then
                    Oku()
                    If blok < 4 Then
                        For s = 0 To 23
                            Yaz(SAAT(blok, s))
                            Yaz(DAKIKA(blok, s))
                        Next
                    ElseIf blok = 4 Then
                        For g = 0 To 3
                            Yaz(SURE(g))
                            Yaz(ADET(g))
                        Next
                    End If
                    blok = blok + 1
                    cikis.Flush()
                ElseIf n < 200 Then
                    ' 50 values a day: count, 24 pairs of hour and minute index, ring-length index.
                    Dim g As Integer = n \ 50
                    Dim k As Integer = n Mod 50
                    Dim v As Integer = Oku()
                    If k = 0 Then
                        ADET(g) = v
                    ElseIf k = 49 Then
                        SURE(g) = v + 4
                    ElseIf k Mod 2 = 1 Then
                        SAAT(g, (k - 1) \ 2) = v
                    Else
                        DAKIKA(g, (k - 1) \ 2) = v * 5
                    End If
                    n = n + 1
                Else
                    Dim zaman(6) As Integer
                    For i = 0 To 6
                        zaman(i) = Oku()
                    Next
                    For g = 0 To 3
                        Console.Error.Write(GUNLER(g) & " ADET " & ADET(g) & " SURE " & SURE(g) & ":")
                        For s = 0 To ADET(g) - 1
                            Console.Error.Write(" " & Format(SAAT(g, s), "00") & ":" & Format(DAKIKA(g, s), "00"))
                        Next
                        Console.Error.WriteLine()
                    Next
                    Console.Error.WriteLine("SAAT " & Format(zaman(0), "00") & ":" & Format(zaman(1), "00") & ":" & Format(zaman(2), "00") & _
                        " GUN " & zaman(3) & " TARIH " & Format(zaman(5), "00") & "." & Format(zaman(4), "00") & "." & (2000 + zaman(6)))
                End If
            End If
        Loop
    End Sub
End Module
