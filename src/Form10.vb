''' <summary>
''' Shows and edits recording options stored as one fixed-column text line in a settings file at the
''' drive root. On load, the form reads the first line of the first existing candidate file and
''' shows its version text. It then hides or disables option buttons according to the mode digit and
''' checks the buttons that match the stored digits; any unexpected digit shows an error and ends
''' the program. Button1 rebuilds columns 18 to 31 from the checked buttons and keeps columns 1 to
''' 17 and 32 to 47 from the file it found. It writes a timestamped copy to date_time.cfg, saves the
''' line into the hidden .bak of that file, deletes the .ini if that was the source, and ends the
''' program. Timer1 only refreshes a clock label.
''' </summary>
Public Class Form10
    ''' <summary>
    ''' Every field is a single character taken by column from the first line only, and later lines
    ''' of the file are ignored. The Select blocks run in the order MODE, REC, PLAY_VOL,
    ''' REC_QUALITY, VOX1, REC_LED, and the first invalid value stops the application, so no later
    ''' control is set.
    ''' </summary>
    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim norleto_setting_ini, norleto_setting_bak, SystemFile_IO, system_setting_ini, system_setting_bak, FL As String
        Dim VERSION As String
        Dim MODE, REC, VOX_ON_OFF, VOX1, VOX2, VOX3, VOX4, VOX5, VOX6 As String
        Dim VOX7, VOX_THRESHOLD, BIAS, PLAY_VOL, REC_VOX_METHOD, REC_QUALITY, REC_LED As String
        Dim VOX_POINTER, BASE_LINE, TOUCH_NOISE_LEVEL, OPEN_DC_BUZZER, RESERVE_7 As String

        Form1.Close()

        ToolTip1.SetToolTip(Option1, "Linear PCM high quality recording")
        ToolTip1.SetToolTip(Option2, "Ultra high quality recording")
        ToolTip1.SetToolTip(Option3, "high quality recording")
        ToolTip1.SetToolTip(Option4, "Long time recording")
        ToolTip1.SetToolTip(Option5, "Very long time recording")

        ToolTip1.SetToolTip(Option7, "Response to very low sound")
        ToolTip1.SetToolTip(Option8, "Response to low sound")
        ToolTip1.SetToolTip(Option9, "Normal setting")
        ToolTip1.SetToolTip(Option10, "Response to loud sound")
        ToolTip1.SetToolTip(Option11, "Response to very loud sound")

        ToolTip1.SetToolTip(Option41, "Recording LED : Off")
        ToolTip1.SetToolTip(Option42, "Recording LED : Blink with 5 seconds interval")

        ' With 100 ms ticks the seconds shown in Label1 lag the real clock by at most a tenth of a
        ' second.
        Timer1.Interval = 100

        'File start
        '-----------------------------------------------------------------------------
        norleto_setting_ini = "\norleto_setting.ini"
        norleto_setting_bak = "\norleto_setting.bak"
        system_setting_ini = "\system_setting.ini"
        system_setting_bak = "\system_setting.bak"
        FL = ""

        ' Lookup order is norleto_setting.ini, its .bak, system_setting.ini, then its .bak, and
        ' the first found wins. Hidden is passed so hidden files match too, since the backups are
        ' written hidden. All paths are at the root of the current drive. If none exists, FL stays
        ' empty.
        If Dir(norleto_setting_ini, FileAttribute.Hidden) = "" Then
            If Dir(norleto_setting_bak, FileAttribute.Hidden) = "" Then
                If Dir(system_setting_ini, FileAttribute.Hidden) = "" Then
                    If Dir(system_setting_bak, FileAttribute.Hidden) = "" Then
                    Else
                        FL = system_setting_bak
                    End If
                Else
                    FL = system_setting_ini
                End If
            Else
                FL = norleto_setting_bak
            End If
        Else
            FL = norleto_setting_ini
        End If


        ' Channel 1 is closed again before any Select runs, so the file is not held open while the
        ' form is shown.
        FileOpen(1, FL, OpenMode.Input)
        SystemFile_IO = LineInput(1)
        ' Columns 33 to 47 lie inside the 16 characters that Button1 copies unchanged from column
        ' 32, so the version text survives each save.
        VERSION = Mid(SystemFile_IO, 33, 15)

        'norleto_setting_ini 파일의 항목별 변수 설정
        '------------------------------------------------------
        MODE = Mid(SystemFile_IO, 3, 1)
        REC = Mid(SystemFile_IO, 4, 1)
        VOX_ON_OFF = Mid(SystemFile_IO, 5, 1)
        VOX1 = Mid(SystemFile_IO, 6, 1)
        VOX2 = Mid(SystemFile_IO, 7, 1)
        VOX3 = Mid(SystemFile_IO, 8, 1)
        VOX4 = Mid(SystemFile_IO, 9, 1)
        VOX5 = Mid(SystemFile_IO, 10, 1)
        VOX6 = Mid(SystemFile_IO, 11, 1)
        VOX7 = Mid(SystemFile_IO, 12, 1)
        VOX_THRESHOLD = Mid(SystemFile_IO, 13, 1)
        BIAS = Mid(SystemFile_IO, 14, 1)
        PLAY_VOL = Mid(SystemFile_IO, 15, 1)
        REC_VOX_METHOD = Mid(SystemFile_IO, 16, 1)
        ' Column 18 holds the quality index that Button1 writes as REC_QUALITY.
        REC_QUALITY = Mid(SystemFile_IO, 18, 1)
        ' These reassign VOX1 to VOX7 from columns 19 to 25, replacing the values just read from
        ' columns 6 to 12. The VOX1 Select below therefore reacts to column 19, which is where
        ' Button1 writes the sensitivity choice as DEFAULT_REC.
        VOX1 = Mid(SystemFile_IO, 19, 1)
        VOX2 = Mid(SystemFile_IO, 20, 1)
        VOX3 = Mid(SystemFile_IO, 21, 1)
        VOX4 = Mid(SystemFile_IO, 22, 1)
        VOX5 = Mid(SystemFile_IO, 23, 1)
        VOX6 = Mid(SystemFile_IO, 24, 1)
        VOX7 = Mid(SystemFile_IO, 25, 1)
        VOX_POINTER = Mid(SystemFile_IO, 26, 1)
        BASE_LINE = Mid(SystemFile_IO, 27, 1)
        TOUCH_NOISE_LEVEL = Mid(SystemFile_IO, 28, 1)
        OPEN_DC_BUZZER = Mid(SystemFile_IO, 29, 1)
        ' Column 30 is the same column where Button1 writes LED_CONTROL.
        REC_LED = Mid(SystemFile_IO, 30, 1)
        RESERVE_7 = Mid(SystemFile_IO, 31, 1)

        FileClose(1)
        'norleto_setting_ini 파일의 항목별 변수 설정 완료.
        '------------------------------------------------------

        '세팅값에 따른 옵션 화면 허용 결정

        'REC_QUALITY  화면 배제
        TextBox1.Text = VERSION
        ' The mode digit is a one-character string compared numerically with each Case. Cases 2 to
        ' 7 hide buttons so those choices cannot be picked, case 8 disables them so they stay
        ' visible but greyed, and case 1 keeps everything.
        Select Case MODE
            Case 0
                ' Hiding the whole frame also makes Button1 write "0" for quality, because it
                ' reads the quality buttons only while Frame1 is visible.
                Frame1.Visible = False
            Case 1

            Case 2
                Option5.Visible = False
            Case 3
                Option4.Visible = False
                Option5.Visible = False
            Case 4
                Option3.Visible = False
                Option4.Visible = False
                Option5.Visible = False
            Case 5
                Option1.Visible = False
            Case 6
                Option1.Visible = False
                Option5.Visible = False
            Case 7
                Option1.Visible = False
                Option4.Visible = False
                Option5.Visible = False
            Case 8
                Option2.Enabled = False
                Option4.Enabled = False
                Option5.Enabled = False
            Case 9
                Option2.Enabled = False
            Case Else
                ' End terminates the whole application at once, without closing the form normally
                ' or running any further code.
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        'REC 확인
        Select Case REC
            ' REC only has to be 0 or 1; neither value changes the screen.
            Case 0

            Case 1

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        'PLAY_VOL
        Select Case PLAY_VOL
            Case 0
                ' Disabling Frame11 does not hide it, so Button1 still reads the LED buttons and
                ' writes their loaded state back.
                Option41.Enabled = False
                Option42.Enabled = False
                Frame11.Enabled = False
                Frame1.Width = 280
            Case 1

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        'REC_QUALITY 확인
        Select Case REC_QUALITY
            ' Quality digits 0 to 4 check Option1 to Option5, the same index Button1 derives from
            ' whichever of these buttons is checked.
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

        'SVOS Level 확인
        Select Case VOX1
            ' Sensitivity digits 0 to 4 check Option7, for very low sound, through Option11, for
            ' very loud sound; this is the reverse of Button1's mapping to DEFAULT_REC.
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

        'REC_LED 확인
        Select Case REC_LED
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
    ''' The file search repeats the load handler's order, so the same file is found unless one was
    ''' created or removed in between.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SystemFile_IO, SystemFile_Name, SystemFile_Name_bak, SystemFile_Name_PRJ, SystemFile_Name_bak_PRJ, FL, DateTimeFile_Name As String
        Dim REC_QUALITY, DEFAULT_REC, VOX_ON_OFF, HIGH_PASS_FILTER, NOISE_GATE, AGC, BIAS, REC_DIGITAL_GAIN, TOUCH_CONTROL, TOUCH_SENSITIVITY, TOUCH_NOISE_LEVEL, OPEN_DC_BUZZER, LED_CONTROL, RESERVE As String
        Dim SETTING_HEAD, RESERVE_str, RESERVE_str_bak As String, FileNo As Integer

        'File감지
        SystemFile_Name_PRJ = "\norleto_setting.ini"
        SystemFile_Name_bak_PRJ = "\norleto_setting.bak"
        SystemFile_Name = "\system_setting.ini"
        SystemFile_Name_bak = "\system_setting.bak"
        FL = ""

        If Dir(SystemFile_Name_PRJ, FileAttribute.Hidden) = "" Then
            If Dir(SystemFile_Name_bak_PRJ, FileAttribute.Hidden) = "" Then
                If Dir(SystemFile_Name, FileAttribute.Hidden) = "" Then
                    If Dir(SystemFile_Name_bak, FileAttribute.Hidden) = "" Then
                    Else
                        FL = SystemFile_Name_bak
                    End If
                Else
                    FL = SystemFile_Name
                End If
            Else
                FL = SystemFile_Name_bak_PRJ
            End If
        Else
            FL = SystemFile_Name_PRJ
        End If

        'Conditions start
        FileOpen(1, FL, OpenMode.Input)
        SystemFile_IO = LineInput(1)
        ' Columns 1 to 17, which hold MODE, REC and PLAY_VOL, are copied unchanged, so saving
        ' never alters which options are offered on the next load.
        SETTING_HEAD = Mid(SystemFile_IO, 1, 17)
        ' These 16 characters carry the version text back out; column 31 and anything past column
        ' 47 are not kept from the old line.
        RESERVE_str_bak = Mid(SystemFile_IO, 32, 16)
        FileClose(1)

        '제작파일에 따른 설정
        '녹음품질
        If Frame1.Visible = True Then
            ' Each chain yields the index of the first checked button, or "9" when none is
            ' checked; when the frame is hidden, the field is forced to "0".
            If Option1.Checked = True Then
                REC_QUALITY = "0"
            Else
                If Option2.Checked = True Then
                    REC_QUALITY = "1"
                Else
                    If Option3.Checked = True Then
                        REC_QUALITY = "2"
                    Else
                        If Option4.Checked = True Then
                            REC_QUALITY = "3"
                        Else
                            If Option5.Checked = True Then
                                REC_QUALITY = "4"
                            Else
                                REC_QUALITY = "9"
                            End If
                        End If
                    End If
                End If
            End If
        Else
            REC_QUALITY = "0"
        End If

        '녹음감도
        'Check The sensitivity
        If Frame2.Visible = True Then
            If Option7.Checked = True Then
                DEFAULT_REC = "0"
            Else
                If Option8.Checked = True Then
                    DEFAULT_REC = "1"
                Else
                    If Option9.Checked = True Then
                        DEFAULT_REC = "2"
                    Else
                        If Option10.Checked = True Then
                            DEFAULT_REC = "3"
                        Else
                            If Option11.Checked = True Then
                                DEFAULT_REC = "4"
                            Else
                                DEFAULT_REC = "9"
                            End If
                        End If
                    End If
                End If
            End If
        Else
            DEFAULT_REC = "0"
        End If

        'Check The LED
        If Frame11.Visible = True Then
            If Option41.Checked = True Then
                LED_CONTROL = "0"
            Else
                If Option42.Checked = True Then
                    LED_CONTROL = "1"
                Else
                    LED_CONTROL = "9"
                End If
            End If
        Else
            LED_CONTROL = "0"
        End If

        'Insert model variables
        VOX_ON_OFF = "0"
        HIGH_PASS_FILTER = "0"
        NOISE_GATE = "0"
        AGC = "0"
        BIAS = "0"
        REC_DIGITAL_GAIN = "0"
        TOUCH_CONTROL = "0"
        TOUCH_SENSITIVITY = "0"
        TOUCH_NOISE_LEVEL = "0"
        OPEN_DC_BUZZER = "0"
        RESERVE = "0"

        ' The 14 characters land at columns 18 to 31 of the saved line: REC_QUALITY at 18,
        ' DEFAULT_REC at 19 and LED_CONTROL at 30, matching where Form10_Load reads them. For
        ' example, with Option3, Option9 and Option42 checked, the string is "22000000000010".
        RESERVE_str = REC_QUALITY + DEFAULT_REC + VOX_ON_OFF + HIGH_PASS_FILTER + NOISE_GATE + AGC + BIAS + REC_DIGITAL_GAIN + TOUCH_CONTROL + TOUCH_SENSITIVITY + TOUCH_NOISE_LEVEL + OPEN_DC_BUZZER + LED_CONTROL + RESERVE

        'Create date_time.cfg file
        DateTimeFile_Name = "\date_time.cfg"
        FileNo = FreeFile()
        FileOpen(1, DateTimeFile_Name, OpenMode.Output)
        ' The line is the timestamp with its fields separated by spaces, then the letter E, then
        ' the same 14 setting characters; the file is overwritten on every save.
        Print(FileNo, Format(Now, "yyyy MM dd HH mm ss") & "E" & RESERVE_str)
        FileClose(1)

        '외부 default 지정 파일에 녹음                                                         
        Select Case FL
            ' The branch is chosen by which of the four names was read. When an .ini was the
            ' source, the new line goes into its hidden .bak and the .ini is deleted, so the next
            ' lookup falls through to that .bak.
            Case SystemFile_Name_PRJ
                ' A new .bak is written and then hidden. An existing one is first set to Normal,
                ' because opening a hidden file for output is refused, and is hidden again after
                ' writing.
                If Dir(SystemFile_Name_bak_PRJ, FileAttribute.Hidden) = "" Then
                    FileOpen(1, SystemFile_Name_bak_PRJ, OpenMode.Output)
                    Print(FileNo, SETTING_HEAD & RESERVE_str & RESERVE_str_bak)
                    FileClose(1)
                    SetAttr(SystemFile_Name_bak_PRJ, FileAttribute.Hidden)
                Else
                    SetAttr(SystemFile_Name_bak_PRJ, FileAttribute.Normal)
                    FileOpen(1, SystemFile_Name_bak_PRJ, OpenMode.Output)
                    Print(FileNo, SETTING_HEAD & RESERVE_str & RESERVE_str_bak)
                    FileClose(1)
                    SetAttr(SystemFile_Name_bak_PRJ, FileAttribute.Hidden)
                End If
                If Dir(SystemFile_Name_PRJ, FileAttribute.Hidden) <> "" Then
                    ' The attribute is cleared so that Kill can remove the .ini even if it is
                    ' hidden.
                    SetAttr(SystemFile_Name_PRJ, FileAttribute.Normal)
                    Kill(SystemFile_Name_PRJ)
                End If
            ' When only the .bak was found, it is rewritten in place and stays the source for the
            ' next load.
            Case SystemFile_Name_bak_PRJ
                SetAttr(SystemFile_Name_bak_PRJ, FileAttribute.Normal)
                FileOpen(1, SystemFile_Name_bak_PRJ, OpenMode.Output)
                Print(FileNo, SETTING_HEAD & RESERVE_str & RESERVE_str_bak)
                FileClose(1)
                SetAttr(SystemFile_Name_bak_PRJ, FileAttribute.Hidden)
            ' The same steps as the norleto branch are applied here to the system_setting pair.
            Case SystemFile_Name
                If Dir(SystemFile_Name_bak, FileAttribute.Hidden) = "" Then
                    FileOpen(1, SystemFile_Name_bak, OpenMode.Output)
                    Print(FileNo, SETTING_HEAD & RESERVE_str & RESERVE_str_bak)
                    FileClose(1)
                    SetAttr(SystemFile_Name_bak, FileAttribute.Hidden)
                Else
                    SetAttr(SystemFile_Name_bak, FileAttribute.Normal)
                    FileOpen(1, SystemFile_Name_bak, OpenMode.Output)
                    Print(FileNo, SETTING_HEAD & RESERVE_str & RESERVE_str_bak)
                    FileClose(1)
                    SetAttr(SystemFile_Name_bak, FileAttribute.Hidden)
                End If
                If Dir(SystemFile_Name, FileAttribute.Hidden) <> "" Then
                    SetAttr(SystemFile_Name, FileAttribute.Normal)
                    Kill(SystemFile_Name)
                End If
            Case SystemFile_Name_bak
                SetAttr(SystemFile_Name_bak, FileAttribute.Normal)
                FileOpen(1, SystemFile_Name_bak, OpenMode.Output)
                Print(FileNo, SETTING_HEAD & RESERVE_str & RESERVE_str_bak)
                FileClose(1)
                SetAttr(SystemFile_Name_bak, FileAttribute.Hidden)
            Case Else
                End
        End Select

        End

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The clock uses slashes and colons for display, unlike the space-separated stamp written
        ' to date_time.cfg.
        Label1.Text = Format(Now, "yyyy/MM/dd HH:mm:ss")

    End Sub
End Class
