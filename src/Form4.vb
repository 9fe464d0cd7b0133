''' <summary>
''' Loads one line of device settings from a file at the drive root, shows each setting as a group
''' of option buttons, and writes the user's choices back. Form4_Load picks the first file that
''' exists among four names and reads its first line. It uses positions 3 to 16 to hide groups or
''' disable choices, and positions 18 to 31 to check the current choice in each group. Button1_Click
''' repeats the same search and read, turns the checked buttons back into digits in the same order,
''' and rebuilds the line from the unchanged head, the new digits and the unchanged tail. It also
''' stamps the digits into date_time.cfg, saves to a .bak name and ends the application, while
''' Timer1_Tick keeps a clock label current.
''' </summary>
Public Class Form4
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Form2.Close()

        ' The trailing comment on each tooltip line is the digit that selects that option in the
        ' settings line. Form4_Load checks the option whose digit it reads, and Button1_Click
        ' writes that digit back. For example a digit of 3 for the Option1 to Option5 group checks
        ' Option4, and a checked Option4 saves 3.
        ToolTip1.SetToolTip(Option1, "Linear PCM high quality recording") 'PCM\0
        ToolTip1.SetToolTip(Option2, "Ultra high quality recording") 'XHQ\1
        ToolTip1.SetToolTip(Option3, "high quality recording") 'HQ\2
        ToolTip1.SetToolTip(Option4, "Long time recording") 'SP\3
        ToolTip1.SetToolTip(Option5, "Very long time recording") 'LP\4

        ToolTip1.SetToolTip(Option7, "Response to very low sound") '\0
        ToolTip1.SetToolTip(Option8, "Response to low sound") '\1
        ToolTip1.SetToolTip(Option9, "Normal setting") '\2
        ToolTip1.SetToolTip(Option10, "Response to loud sound") '\3
        ToolTip1.SetToolTip(Option11, "Response to very loud sound") '\4

        ToolTip1.SetToolTip(Option12, "Microphone high sensitivity") '\0 
        ToolTip1.SetToolTip(Option13, "Microphone normal sensitivity") '\1
        ToolTip1.SetToolTip(Option14, "Microphone low sensitivity") '\2

        ToolTip1.SetToolTip(Option15, "Low frequency noise decrease : On") '\0
        ToolTip1.SetToolTip(Option16, "Low frequency noise decrease : Off") '\1

        ToolTip1.SetToolTip(Option17, "LCD display time : Always on") '\0
        ToolTip1.SetToolTip(Option18, "LCD display time : 60 seconds") '\1
        ToolTip1.SetToolTip(Option19, "LCD display time : 30 seconds") '\2
        ToolTip1.SetToolTip(Option20, "LCD display time : 10 seconds") '\3
        ToolTip1.SetToolTip(Option21, "LCD display time : 3 seconds") '\4

        ToolTip1.SetToolTip(Option22, "Repeat play : Off") '\0 
        ToolTip1.SetToolTip(Option23, "Repeat play : 1 file") '\1
        ToolTip1.SetToolTip(Option24, "Repeat play : Folder") '\2
        ToolTip1.SetToolTip(Option25, "Repeat play : All file") '\3

        ToolTip1.SetToolTip(Option26, "Playback Equalizer Flat") ' \0
        ToolTip1.SetToolTip(Option27, "Playback Equalizer Rock") ' \1
        ToolTip1.SetToolTip(Option28, "Playback Equalizer House") ' \2
        ToolTip1.SetToolTip(Option29, "Playback Equalizer Dance") '\3
        ToolTip1.SetToolTip(Option30, "Playback Equalizer Jazz") '\4
        ToolTip1.SetToolTip(Option31, "Playback Equalizer Ballad") '\5
        ToolTip1.SetToolTip(Option32, "Playback Equalizer R&B") '\6
        ToolTip1.SetToolTip(Option33, "Playback Equalizer Classic") '\7

        ToolTip1.SetToolTip(Option34, "Turning off sound detection") '\0
        ToolTip1.SetToolTip(Option35, "Turning on sound detection") '\1

        ToolTip1.SetToolTip(Option36, "Save the recording file in A folder") '\0 선택가능
        ToolTip1.SetToolTip(Option37, "Save the recording file in B folder") '\1 선택가능
        ToolTip1.SetToolTip(Option38, "Save the recording file in C folder") '\2 선택가능
        ToolTip1.SetToolTip(Option39, "Save the recording file in D folder") '\3 선택가능

        ' Option41 and Option42 carry no index comment; they map to 0 and 1, read as a27 and
        ' written as b15.
        ToolTip1.SetToolTip(Option41, "Recording LED : Off")
        ToolTip1.SetToolTip(Option42, "Recording LED : Blink with 5 seconds interval")

        ' Sets the clock refresh in Timer1_Tick to every 100 milliseconds.
        Timer1.Interval = 100
        Dim filechk1, filechk2 As String
        filechk1 = "\norleto_setting.ini"
        filechk2 = "\norleto_setting.bak"
        Dim filechk3, filechk4 As String
        filechk3 = "\system_setting.ini"
        filechk4 = "\system_setting.bak"
        Dim readfile As String = ""

        ' The search order is norleto_setting.ini, its .bak, system_setting.ini, its .bak, and the
        ' first found wins. FileAttribute.Hidden makes Dir match hidden files as well as normal
        ' ones. The leading backslash resolves to the root of the current drive. If none exists,
        ' readfile stays empty and FileOpen throws.
        If Dir(filechk1, FileAttribute.Hidden) = "" Then
            If Dir(filechk2, FileAttribute.Hidden) = "" Then
                If Dir(filechk3, FileAttribute.Hidden) = "" Then
                    If Dir(filechk4, FileAttribute.Hidden) = "" Then
                    Else
                        readfile = filechk4
                    End If
                Else
                    readfile = filechk3
                End If
            Else
                readfile = filechk2
            End If
        Else
            readfile = filechk1
        End If

        Dim aa As String
        ' The file is only read here and is closed again before any control is changed.
        FileOpen(1, readfile, OpenMode.Input)

        ' Only the first line is used, split by fixed character positions. Mid counts from 1 and
        ' returns a shorter or empty string where the line ends early.
        aa = LineInput(1)

        Dim a1, a2, a3, a4, a5, a6, a7, a8, a9, a10, a11, a12, a13, a14, a15, a16, a17, a18, a19, a20, a21, a22, a23, a24, a25, a26, a27, a28 As String
        Dim version As String
        ' version is the 15 characters from position 33. These lie inside the 16-character tail
        ' that Button1_Click copies unchanged from position 32, so saving does not alter the shown
        ' version.
        version = Mid(aa, 33, 15)
        ' a1 to a14 are positions 3 to 16 and decide which groups and choices are offered; only a1
        ' to a9 and a13 are tested below.
        a1 = Mid(aa, 3, 1)
        a2 = Mid(aa, 4, 1)
        a3 = Mid(aa, 5, 1)
        a4 = Mid(aa, 6, 1)
        a5 = Mid(aa, 7, 1)
        a6 = Mid(aa, 8, 1)
        a7 = Mid(aa, 9, 1)
        a8 = Mid(aa, 10, 1)
        a9 = Mid(aa, 11, 1)
        a10 = Mid(aa, 12, 1)
        a11 = Mid(aa, 13, 1)
        a12 = Mid(aa, 14, 1)
        a13 = Mid(aa, 15, 1)
        a14 = Mid(aa, 16, 1)
        ' Position 17 is skipped. a15 to a28 are positions 18 to 31, the 14 current-value digits
        ' that Button1_Click rebuilds as b1; only a15 to a23 and a27 are tested below.
        a15 = Mid(aa, 18, 1)
        a16 = Mid(aa, 19, 1)
        a17 = Mid(aa, 20, 1)
        a18 = Mid(aa, 21, 1)
        a19 = Mid(aa, 22, 1)
        a20 = Mid(aa, 23, 1)
        a21 = Mid(aa, 24, 1)
        a22 = Mid(aa, 25, 1)
        a23 = Mid(aa, 26, 1)
        a24 = Mid(aa, 27, 1)
        a25 = Mid(aa, 28, 1)
        a26 = Mid(aa, 29, 1)
        a27 = Mid(aa, 30, 1)
        a28 = Mid(aa, 31, 1)

        FileClose(1)

        ' TextBox1 only displays the version; Button1_Click takes the tail from the file, not from
        ' this box.
        TextBox1.Text = version
        ' Each flag is compared as text. A character with no matching Case shows the error, and
        ' End stops the application at once. Disabling an option does not clear its check: if the
        ' stored value below selects it, it stays selected and Button1 writes it.
        Select Case a1
            ' a1 sets which of Option1 to Option5 are offered: 0 hides the whole group, 1 offers
            ' all five, and 2 to 9 each disable a fixed subset. For example 7 disables Option1,
            ' Option5 and Option4, leaving only Option2 and Option3.
            Case 0
                Frame1.Visible = False
            Case 1
            Case 2
                Option5.Enabled = False
            Case 3
                Option5.Enabled = False
                Option4.Enabled = False
            Case 4
                Option5.Enabled = False
                Option4.Enabled = False
                Option3.Enabled = False
            Case 5
                Option1.Enabled = False
            Case 6
                Option1.Enabled = False
                Option5.Enabled = False
            Case 7
                Option1.Enabled = False
                Option5.Enabled = False
                Option4.Enabled = False
            Case 8
                Option2.Enabled = False
                Option4.Enabled = False
                Option5.Enabled = False
            Case 9
                Option2.Enabled = False
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' a8, a2, a4 and a7 are plain switches: 0 hides the frame with all its options, 1 shows it
        ' unchanged.
        Select Case a8
            Case 0
                Frame8.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        Select Case a2
            Case 0
                Frame2.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' For the microphone group, 2 disables the low choice Option14 and 3 disables the normal
        ' choice Option13.
        Select Case a3
            Case 0
                Frame3.Visible = False
            Case 1
            Case 2
                Option14.Enabled = False
            Case 3
                Option13.Enabled = False
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        Select Case a4
            Case 0
                Frame4.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' For the LCD group, 2 disables only the 3-second choice Option21.
        Select Case a5
            Case 0
                Frame5.Visible = False
            Case 1
            Case 2
                Option21.Enabled = False
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' For the repeat group, 2 disables Option25, 3 disables Option24, 4 disables both, and 5
        ' disables Option23.
        Select Case a6
            Case 0
                Frame6.Visible = False
            Case 1
            Case 2
                Option25.Enabled = False
            Case 3
                Option24.Enabled = False
            Case 4
                Option24.Enabled = False
                Option25.Enabled = False
            Case 5
                Option23.Enabled = False
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        Select Case a7
            Case 0
                Frame7.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' For the folder group, 2 disables folders C and D, leaving A and B.
        Select Case a9
            Case 0
                Frame9.Visible = False
            Case 1
            Case 2
                Option38.Enabled = False
                Option39.Enabled = False
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' a13 of 0 disables Frame11 and narrows Frame1 to 280. Frame11 stays visible, and
        ' Button1_Click tests Frame11.Visible, so the LED digit is still saved from Option41 and
        ' Option42.
        Select Case a13
            Case 0
                Option41.Enabled = False
                Option42.Enabled = False
                Frame11.Enabled = False
                Frame1.Width = 280
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' The remaining Select blocks apply current values. Each value must lie in its group's
        ' range or the application ends as above, even when its frame was hidden.
        Select Case a15
            Case 0
                Option1.Checked = True
            Case 1
                Option2.Checked = True
            Case 2
                Option3.Checked = True

            Case 3
                Option4.Checked = True

            Case 4
                Option5.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case a22
            Case 0
                Option34.Checked = True
            Case 1
                Option35.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case a16
            Case 0
                Option7.Checked = True
            Case 1
                Option8.Checked = True
            Case 2
                Option9.Checked = True
            Case 3
                Option10.Checked = True
            Case 4
                Option11.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case a17
            Case 0
                Option12.Checked = True
            Case 1
                Option13.Checked = True
            Case 2
                Option14.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case a18
            Case 0
                Option15.Checked = True
            Case 1
                Option16.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case a19
            Case 0
                Option17.Checked = True
            Case 1
                Option18.Checked = True
            Case 2
                Option19.Checked = True
            Case 3
                Option20.Checked = True
            Case 4
                Option21.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case a20
            Case 0
                Option22.Checked = True
            Case 1
                Option23.Checked = True
            Case 2
                Option24.Checked = True
            Case 3
                Option25.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case a21
            Case 0
                Option26.Checked = True
            Case 1
                Option27.Checked = True
            Case 2
                Option28.Checked = True
            Case 3
                Option29.Checked = True
            Case 4
                Option30.Checked = True
            Case 5
                Option31.Checked = True
            Case 6
                Option32.Checked = True
            Case 7
                Option33.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case a23
            Case 0
                Option36.Checked = True
            Case 1
                Option37.Checked = True
            Case 2
                Option38.Checked = True
            Case 3
                Option39.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' a27 selects an LED option even when a13 disabled both of them.
        Select Case a27
            Case 0
                Option41.Checked = True
            Case 1
                Option42.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

    End Sub

    ''' <summary>
    ''' Saves the choices by rebuilding the line Form4_Load read. The first 17 characters and the 16
    ''' from position 32 are kept, and 14 new digits go between them. The saved line keeps the
    ''' layout Form4_Load expects: head at 1 to 17, digits at 18 to 31, tail from 32.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim filechk1, filechk2 As String
        filechk1 = "\norleto_setting.ini"
        filechk2 = "\norleto_setting.bak"
        Dim filechk3, filechk4 As String
        filechk3 = "\system_setting.ini"
        filechk4 = "\system_setting.bak"
        Dim readfile As String = ""

        ' Same search order as Form4_Load; which name is found also picks the write path at the
        ' end.
        If Dir(filechk1, FileAttribute.Hidden) = "" Then
            If Dir(filechk2, FileAttribute.Hidden) = "" Then
                If Dir(filechk3, FileAttribute.Hidden) = "" Then
                    If Dir(filechk4, FileAttribute.Hidden) = "" Then
                    Else
                        readfile = filechk4
                    End If
                Else
                    readfile = filechk3
                End If
            Else
                readfile = filechk2
            End If
        Else
            readfile = filechk1
        End If

        Dim aa, head As String

        FileOpen(1, readfile, OpenMode.Input)

        aa = LineInput(1)

        Dim b1, data, b3, b4, b5, b6, b7, b8, b9, b10, b11, b12, b13, b14, b15, b16 As String
        ' head includes the availability flags read as a1 to a14, so saving does not change which
        ' choices are offered.
        head = Mid(aa, 1, 17)
        ' data starts one character before the version position 33. A line shorter than 32
        ' characters gives an empty tail.
        data = Mid(aa, 32, 16)
        FileClose(1)


        ' Each frame yields one digit. A hidden frame writes 0, a checked option writes its index,
        ' and a visible frame with nothing checked writes 9, for which Form4_Load has no Case.
        If Frame1.Visible = True Then
            If Option1.Checked = True Then
                b3 = "0"
            ElseIf Option2.Checked = True Then
                b3 = "1"
            ElseIf Option3.Checked = True Then
                b3 = "2"
            ElseIf Option4.Checked = True Then
                b3 = "3"
            ElseIf Option5.Checked = True Then
                b3 = "4"
            Else
                b3 = "9"
            End If
        Else
            b3 = "0"
        End If

        If Frame8.Visible = True Then

            If Option34.Checked = True Then
                b8 = "0"
            ElseIf Option35.Checked = True Then
                b8 = "1"
            Else
                b8 = "9"
            End If
        Else
            b8 = "0"
        End If

        If Frame2.Visible = True Then
            If Option7.Checked = True Then
                b4 = "0"
            ElseIf Option8.Checked = True Then
                b4 = "1"
            ElseIf Option9.Checked = True Then
                b4 = "2"
            ElseIf Option10.Checked = True Then
                b4 = "3"
            ElseIf Option11.Checked = True Then
                b4 = "4"
            Else
                b4 = "9"
            End If
        Else
            b4 = "0"
        End If

        If Frame3.Visible = True Then
            If Option12.Checked = True Then
                b5 = "0"
            ElseIf Option13.Checked = True Then
                b5 = "1"
            ElseIf Option14.Checked = True Then
                b5 = "2"
            Else
                b5 = "9"
            End If
        Else
            b5 = "0"
        End If

        If Frame4.Visible = True Then

            If Option15.Checked = True Then
                b6 = "0"
            ElseIf Option16.Checked = True Then
                b6 = "1"
            Else
                b6 = "9"
            End If
        Else
            b6 = "0"
        End If

        If Frame5.Visible = True Then
            If Option17.Checked = True Then
                b7 = "0"
            ElseIf Option18.Checked = True Then
                b7 = "1"
            ElseIf Option19.Checked = True Then
                b7 = "2"
            ElseIf Option20.Checked = True Then
                b7 = "3"
            ElseIf Option21.Checked = True Then
                b7 = "4"
            Else
                b7 = "9"
            End If
        Else
            b7 = "0"
        End If

        If Frame6.Visible = True Then
            If Option22.Checked = True Then
                b9 = "0"
            ElseIf Option23.Checked = True Then
                b9 = "1"
            ElseIf Option24.Checked = True Then
                b9 = "2"
            ElseIf Option25.Checked = True Then
                b9 = "3"
            Else
                b9 = "9"
            End If
        Else
            b9 = "0"
        End If

        If Frame7.Visible = True Then
            If Option26.Checked = True Then
                b10 = "0"
            ElseIf Option27.Checked = True Then
                b10 = "1"
            ElseIf Option28.Checked = True Then
                b10 = "2"
            ElseIf Option29.Checked = True Then
                b10 = "3"
            ElseIf Option30.Checked = True Then
                b10 = "4"
            ElseIf Option31.Checked = True Then
                b10 = "5"
            ElseIf Option32.Checked = True Then
                b10 = "6"
            ElseIf Option33.Checked = True Then
                b10 = "7"
            Else
                b10 = "9"
            End If
        Else
            b10 = "0"
        End If

        If Frame9.Visible = True Then
            If Option36.Checked = True Then
                b12 = "0"
            ElseIf Option37.Checked = True Then
                b12 = "1"
            ElseIf Option38.Checked = True Then
                b12 = "2"
            ElseIf Option39.Checked = True Then
                b12 = "3"
            Else
                b12 = "9"
            End If
        Else
            b12 = "0"
        End If

        If Frame11.Visible = True Then
            If Option41.Checked = True Then
                b15 = "0"
            ElseIf Option42.Checked = True Then
                b15 = "1"
            Else
                b15 = "9"
            End If
        Else
            b15 = "0"
        End If

        ' These four positions have no controls and are always written as 0. They land at
        ' positions 27, 28, 29 and 31, read as a24, a25, a26 and a28.
        b11 = "0"
        b13 = "0"
        b14 = "0"
        b16 = "0"

        ' The concatenation order matches the read order: b3 is a15, b4 a16, b5 a17, b6 a18, b7
        ' a19, b9 a20, b10 a21, b8 a22 and b12 a23. Then come b11, b13, b14, b15 (a27) and b16.
        ' Swapping any two would move a setting into another group on the next load.
        b1 = b3 + b4 + b5 + b6 + b7 + b9 + b10 + b8 + b12 + b11 + b13 + b14 + b15 + b16
        ' date_time.cfg is created or overwritten at the drive root on every save.
        Dim ifilename As String = "\date_time.cfg"
        Dim freset As Integer = FreeFile()
        FileOpen(1, ifilename, OpenMode.Output)
        ' Writes the local time as year, month, day, hour, minute and second separated by spaces,
        ' then E, then the 14 digits. Print adds no line end.
        Print(freset, Format(Now, "yyyy MM dd HH mm ss") + "E" + b1)
        FileClose(1)

        ' Each path that writes a settings file ends on a .bak name. Reading an .ini writes its
        ' .bak and then deletes the .ini, and reading a .bak rewrites it in place. After one save,
        ' Form4_Load finds the .bak unless a new .ini has appeared.
        Select Case readfile
            Case filechk1

                ' A new .bak is created and then hidden. An existing one has Hidden cleared first,
                ' because Windows can refuse to open a hidden file for output, and Hidden is set
                ' again afterwards.
                If Dir(filechk2, FileAttribute.Hidden) = "" Then
                    FileOpen(1, filechk2, OpenMode.Output)
                    Print(freset, head + b1 + data)
                    FileClose(1)
                    SetAttr(filechk2, FileAttribute.Hidden)
                Else
                    SetAttr(filechk2, FileAttribute.Normal)
                    FileOpen(1, filechk2, OpenMode.Output)
                    Print(freset, head + b1 + data)
                    FileClose(1)
                    SetAttr(filechk2, FileAttribute.Hidden)
                End If

                ' The .ini is removed only after the .bak is written, so a failure while writing
                ' leaves the .ini in place for the next load.
                If Dir(filechk1, FileAttribute.Hidden) <> "" Then
                    SetAttr(filechk1, FileAttribute.Normal)
                    Kill(filechk1)
                End If
            Case filechk2

                ' Only reached when Dir found this .bak, so Hidden can be cleared without an
                ' existence check.
                SetAttr(filechk2, FileAttribute.Normal)
                FileOpen(1, filechk2, OpenMode.Output)
                Print(freset, head + b1 + data)
                FileClose(1)
                SetAttr(filechk2, FileAttribute.Hidden)

            Case filechk3

                ' Same steps as the norleto case, applied to the system_setting names.
                If Dir(filechk4, FileAttribute.Hidden) = "" Then
                    FileOpen(1, filechk4, OpenMode.Output)
                    Print(freset, head + b1 + data)
                    FileClose(1)
                    SetAttr(filechk4, FileAttribute.Hidden)
                Else
                    SetAttr(filechk4, FileAttribute.Normal)
                    FileOpen(1, filechk4, OpenMode.Output)
                    Print(freset, head + b1 + data)
                    FileClose(1)
                    SetAttr(filechk4, FileAttribute.Hidden)
                End If

                If Dir(filechk3, FileAttribute.Hidden) <> "" Then
                    SetAttr(filechk3, FileAttribute.Normal)
                    Kill(filechk3)
                End If
            Case filechk4

                SetAttr(filechk4, FileAttribute.Normal)
                FileOpen(1, filechk4, OpenMode.Output)
                Print(freset, head + b1 + data)
                FileClose(1)
                SetAttr(filechk4, FileAttribute.Hidden)
            ' Any other value ends the application without writing a settings file. Every path
            ' reaches End, so a save always closes the program.
            Case Else
                End
        End Select
        End
    End Sub

    ''' <summary>
    ''' Label1 shows the current local time with slashes and colons; it is for display only and is
    ''' not what date_time.cfg receives.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = Format(Now, "yyyy/MM/dd HH:mm:ss")
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub
End Class
