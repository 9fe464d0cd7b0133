' Lets the user view and change recorder settings that are stored as one fixed-position line in
' the first settings file found at the root of the current drive. Form17_Load reads that line and
' uses single-character flags to hide, disable or resize frames. It then uses more flags to
' pre-check the matching radio buttons and fill the schedule combo boxes. Button1_Click finds the
' same file again and turns the visible choices back into digits. It writes a timestamped copy to
' date_time.cfg, saves the line to the hidden .bak file (deleting the .ini it came from) and then
' ends the application. The CheckedChanged handlers keep the options consistent while the form is
' open: scheduled recording rules out Option1 and Option35, and the theme preview image follows
' the theme and clock-format choices.
Imports System.Globalization

Public Class Form17

    ''' <summary>
    ''' Runs in a fixed order: tooltips, file read, frame visibility and layout, then option
    ''' selection. The order matters because checking some options raises CheckedChanged handlers
    ''' that read frame visibility or change other options.
    ''' </summary>
    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim DATETIME_a_str As String

        ' Closes the default Form1 instance before this form sets itself up.
        Form1.Close()

        ' Any UI culture whose name starts with "ko", such as "ko-KR", gets the Korean tooltips.
        ' Every other culture falls through to the English set.
        If CultureInfo.CurrentUICulture.Name.StartsWith("ko") Then    '한국어
            ToolTip1.SetToolTip(Me.Option1, "리니어 PCM 고음질 녹음(WAV : 메모리 사용량 높음)")
            ToolTip1.SetToolTip(Me.Option2, "초고음질 녹음(MP3)")
            ToolTip1.SetToolTip(Me.Option3, "고음질 녹음(MP3)")
            ToolTip1.SetToolTip(Me.Option4, "장시간 녹음(MP3)")
            ToolTip1.SetToolTip(Me.Option5, "초장시간 녹음(MP3)")
            ToolTip1.SetToolTip(Me.Option7, "매우 작은 소리에 반응")
            ToolTip1.SetToolTip(Me.Option8, "작은 소리에 반응")
            ToolTip1.SetToolTip(Me.Option9, "중간 소리에 반응")
            ToolTip1.SetToolTip(Me.Option10, "큰 소리에 반응")
            ToolTip1.SetToolTip(Me.Option11, "매우 큰 소리에 반응")
            ToolTip1.SetToolTip(Me.Option34, "소리 감지 녹음 끄기")
            ToolTip1.SetToolTip(Me.Option35, "소리 감지 녹음 켜기")
            ToolTip1.SetToolTip(Me.Option41, "예약 녹음 : 꺼짐")
            ToolTip1.SetToolTip(Me.Option42, "예약 녹음 : 켜짐")
            ToolTip1.SetToolTip(Me.Option15, "마이크 감도 높음")
            ToolTip1.SetToolTip(Me.Option16, "마이크 감도 중간")
            ToolTip1.SetToolTip(Me.Option17, "마이크 감도 낮음")
            ToolTip1.SetToolTip(Me.Option18, "녹음 표시등 : 녹음 중에는 표시등이 깜박임")
            ToolTip1.SetToolTip(Me.Option19, "녹음 표시등 : 꺼짐")
            ToolTip1.SetToolTip(Me.Option21, "12시간제")
            ToolTip1.SetToolTip(Me.Option22, "24시간제")
            ToolTip1.SetToolTip(Me.Combo1, "예약녹음 시작 시간(시)")
            ToolTip1.SetToolTip(Me.Combo2, "예약녹음 시작 시간(분)")
            ToolTip1.SetToolTip(Me.Combo3, "예약녹음 지속 시간")
            ToolTip1.SetToolTip(Me.Button1, "저장 후 종료")
            ToolTip1.SetToolTip(Me.Frame1, "녹음 음질 설정")
            ToolTip1.SetToolTip(Me.Frame8, "소리 감지 녹음 설정")
            ToolTip1.SetToolTip(Me.Frame2, "소리 감지 녹음 민감도 설정")
            ToolTip1.SetToolTip(Me.frame14, "녹음 표시등 설정")
            ToolTip1.SetToolTip(Me.Frame13, "마이크 민감도 설정")
            ToolTip1.SetToolTip(Me.Frame11, "예약 녹음 설정")
            ToolTip1.SetToolTip(Me.Frame12, "화면 테마 설정")
            ToolTip1.SetToolTip(Me.Frame21, "루프 녹음 설정")
            ToolTip1.SetToolTip(Me.Option31, "루프 녹음(메모리 용량이 가득차면 오래된 파일 삭제 후 녹음")
            ToolTip1.SetToolTip(Me.Option32, "메모리 용량이 가득차면 녹음 정지")
        Else    '영어
            ToolTip1.SetToolTip(Me.Option1, "Linear PCM high quality recording")
            ToolTip1.SetToolTip(Me.Option2, "Ultra high quality recording")
            ToolTip1.SetToolTip(Me.Option3, "high quality recording")
            ToolTip1.SetToolTip(Me.Option4, "Long time recording")
            ToolTip1.SetToolTip(Me.Option5, "Very long time recording")
            ToolTip1.SetToolTip(Me.Option7, "Response to very low sound")
            ToolTip1.SetToolTip(Me.Option8, "Response to low sound")
            ToolTip1.SetToolTip(Me.Option9, "Normal setting")
            ToolTip1.SetToolTip(Me.Option10, "Response to loud sound")
            ToolTip1.SetToolTip(Me.Option11, "Response to very loud sound")
            ToolTip1.SetToolTip(Me.Option34, "Turning off sound detection")
            ToolTip1.SetToolTip(Me.Option35, "Turning on sound detection")
            ToolTip1.SetToolTip(Me.Option41, "Schedule Recording : Off")
            ToolTip1.SetToolTip(Me.Option42, "Schedule Recording : On")
            ToolTip1.SetToolTip(Me.Option15, "Microphone high sensitivity")
            ToolTip1.SetToolTip(Me.Option16, "Microphone normal sensitivity")
            ToolTip1.SetToolTip(Me.Option17, "Microphone low sensitivity")
            ToolTip1.SetToolTip(Me.Option18, "Recording indicator : Indicator blinks during recording")
            ToolTip1.SetToolTip(Me.Option19, "Recording indicator : Off")
            ToolTip1.SetToolTip(Me.Option21, "12-hour clock")
            ToolTip1.SetToolTip(Me.Option22, "24-hour clock")
            ToolTip1.SetToolTip(Me.Combo1, "Start hour for scheduled recording")
            ToolTip1.SetToolTip(Me.Combo2, "Start minute for scheduled recording")
            ToolTip1.SetToolTip(Me.Combo3, "Scheduled recording duration")
            ToolTip1.SetToolTip(Me.Button1, "Save and Exit")
            ToolTip1.SetToolTip(Me.Option31, "Loop recording (overwrites oldest files when full)")
            ToolTip1.SetToolTip(Me.Option32, "Stop recording when memory is full")
        End If

        ' At 100 ms the clock label in Timer1_Tick refreshes ten times a second, so the seconds
        ' shown lag the real time by no more than about a tenth of a second.
        Timer1.Interval = 100       'Clock

        Dim temp_total_st_file_name As String = ""

        ' Button1_Click repeats these four names and the same search below, so both methods settle
        ' on the same file as long as nothing changes on disk in between.
        Dim total_st_filename_a As String = "\norleto_setting.ini"
        Dim total_st_filename_b As String = "\norleto_setting.bak"
        Dim total_st_filename_c As String = "\system_setting.ini"
        Dim total_st_filename_d As String = "\system_setting.bak"

        ' Files are tried in the order norleto_setting.ini, norleto_setting.bak,
        ' system_setting.ini, system_setting.bak, and the first one found is read.
        ' FileAttribute.Hidden lets Dir also match hidden files, which is how the .bak files are
        ' left. The leading backslash resolves against the root of the current drive.
        If Dir(total_st_filename_a, FileAttribute.Hidden) = "" Then     'norleto_setting.ini
            If Dir(total_st_filename_b, FileAttribute.Hidden) = "" Then     'norleto_setting.bak
                If Dir(total_st_filename_c, FileAttribute.Hidden) = "" Then     'system_setting.ini
                    If Dir(total_st_filename_d, FileAttribute.Hidden) = "" Then
                        'nothing
                    Else
                        temp_total_st_file_name = total_st_filename_d
                    End If
                Else
                    temp_total_st_file_name = total_st_filename_c
                End If
            Else
                temp_total_st_file_name = total_st_filename_b
            End If
        Else
            temp_total_st_file_name = total_st_filename_a
        End If


        ' File number 1 is opened here and freed by the FileClose further down. Button1_Click
        ' reopens number 1 later, so the close must stay in place.
        FileOpen(1, temp_total_st_file_name, OpenMode.Input)

        Dim total_st_text As String

        ' Only the first line is read, so the whole configuration must sit on that one line.
        total_st_text = LineInput(1)    'Load the total_st file

        Dim time_eq_1 As String
        Dim time_eq_2 As String
        Dim time_eq_3 As String
        Dim time_eq_4 As String
        Dim time_eq_5 As String
        Dim time_eq_6 As String
        Dim time_eq_7 As String
        Dim time_eq_8 As String
        Dim time_eq_9 As String
        Dim time_eq_10 As String
        Dim time_eq_11 As String
        Dim time_eq_12 As String
        Dim time_eq_13 As String
        Dim time_eq_14 As String
        Dim time_eq_15 As String
        Dim time_eq_16 As String
        Dim time_eq_17 As String
        Dim time_eq_18 As String
        Dim time_eq_19 As String
        Dim time_eq_20 As String
        Dim time_eq_21 As String
        Dim time_eq_22 As String
        Dim time_eq_23 As String
        Dim time_eq_24 As String
        Dim time_eq_25 As String
        Dim time_eq_26 As String
        Dim time_eq_27 As String
        Dim time_eq_28 As String
        Dim time_eq_29 As String
        Dim time_eq_30 As String
        Dim time_eq_31 As String
        Dim time_eq_32 As String

        ' Characters 33 to 40 hold an eight-character project name. It is shown in TextBox1, and
        ' Button1_Click copies it back from the file rather than from the text box.
        Dim project_name As String = Mid(total_st_text, 33, 8)       'Project Name

        ' Each single-digit flag time_eq_n is the character at position n+1: time_eq_1 is position
        ' 2 and time_eq_31 is position 32. Position 1 is not read here.
        time_eq_1 = Mid(total_st_text, 2, 1)
        time_eq_2 = Mid(total_st_text, 3, 1)
        time_eq_3 = Mid(total_st_text, 4, 1)
        time_eq_4 = Mid(total_st_text, 5, 1)
        time_eq_5 = Mid(total_st_text, 6, 1)
        time_eq_6 = Mid(total_st_text, 7, 1)
        time_eq_7 = Mid(total_st_text, 8, 1)
        time_eq_8 = Mid(total_st_text, 9, 1)
        time_eq_9 = Mid(total_st_text, 10, 1)
        time_eq_10 = Mid(total_st_text, 11, 1)
        time_eq_11 = Mid(total_st_text, 12, 1)
        time_eq_12 = Mid(total_st_text, 13, 1)
        time_eq_13 = Mid(total_st_text, 14, 1)
        time_eq_14 = Mid(total_st_text, 15, 1)
        time_eq_15 = Mid(total_st_text, 16, 1)
        time_eq_16 = Mid(total_st_text, 17, 1)
        time_eq_17 = Mid(total_st_text, 18, 1)
        time_eq_18 = Mid(total_st_text, 19, 1)
        time_eq_19 = Mid(total_st_text, 20, 1)
        time_eq_20 = Mid(total_st_text, 21, 1)
        time_eq_21 = Mid(total_st_text, 22, 1)
        time_eq_22 = Mid(total_st_text, 23, 1)
        time_eq_23 = Mid(total_st_text, 24, 1)
        time_eq_24 = Mid(total_st_text, 25, 1)
        time_eq_25 = Mid(total_st_text, 26, 1)
        time_eq_26 = Mid(total_st_text, 27, 1)
        time_eq_27 = Mid(total_st_text, 28, 1)
        time_eq_28 = Mid(total_st_text, 29, 1)
        time_eq_29 = Mid(total_st_text, 30, 1)
        time_eq_30 = Mid(total_st_text, 31, 1)
        time_eq_31 = Mid(total_st_text, 32, 1)
        ' Unlike the flags, the schedule hour is two characters, at positions 41–42, for example
        ' "07".
        time_eq_32 = Mid(total_st_text, 41, 2)  'Schedule hour
        Dim time_eq_end_33 As String = Mid(total_st_text, 43, 2)    'Schedule minute
        ' Positions 45–50 are read into these variables. Button1_Click always writes "000000" into
        ' this range.
        Dim time_eq_end_34 As String = Mid(total_st_text, 45, 2)
        Dim time_eq_end_35 As String = Mid(total_st_text, 47, 2)
        Dim time_eq_end_36 As String = Mid(total_st_text, 49, 2)

        FileClose(1)
        '-----------------------------Norleto_setting.ini-------------------------------------
        TextBox1.Text = project_name    'Project Name

        '------------------------------------------------------------------------------------
        Select Case time_eq_1
            Case "1"
                frame14.Visible = False
                Frame15.Visible = False
            Case "2"

        End Select
        '-----------------------------------------SCHEDULE RECORDING-----------------------------------------------
        For hour As Integer = 0 To 23
            If hour < 10 Then
                DATETIME_a_str = "0" & hour
            Else
                ' Assigning the Integer to a String gives "10" to "23" with no padding. The branch
                ' above pads 0–9 so that every entry is two characters wide.
                DATETIME_a_str = hour
            End If

            Combo1.Items.Insert(hour, DATETIME_a_str)

            If DATETIME_a_str = time_eq_32 Then
                Combo1.Text = Combo1.Items(hour)
            End If
        Next

        ' Minutes come only in five-minute steps, index 0 to 11.
        Combo2.Items.Insert(0, "00")
        Combo2.Items.Insert(1, "05")
        Combo2.Items.Insert(2, "10")
        Combo2.Items.Insert(3, "15")
        Combo2.Items.Insert(4, "20")
        Combo2.Items.Insert(5, "25")
        Combo2.Items.Insert(6, "30")
        Combo2.Items.Insert(7, "35")
        Combo2.Items.Insert(8, "40")
        Combo2.Items.Insert(9, "45")
        Combo2.Items.Insert(10, "50")
        Combo2.Items.Insert(11, "55")

        ' Maps the stored minute to its index. For example, "35" gives Items(7). Any minute that
        ' is not a multiple of five, such as "07", falls to Case Else and shows "00".
        Select Case time_eq_end_33
            Case "00"
                Combo2.Text = Combo2.Items(0)
            Case "05"
                Combo2.Text = Combo2.Items(1)
            Case "10"
                Combo2.Text = Combo2.Items(2)
            Case "15"
                Combo2.Text = Combo2.Items(3)
            Case "20"
                Combo2.Text = Combo2.Items(4)
            Case "25"
                Combo2.Text = Combo2.Items(5)
            Case "30"
                Combo2.Text = Combo2.Items(6)
            Case "35"
                Combo2.Text = Combo2.Items(7)
            Case "40"
                Combo2.Text = Combo2.Items(8)
            Case "45"
                Combo2.Text = Combo2.Items(9)
            Case "50"
                Combo2.Text = Combo2.Items(10)
            Case "55"
                Combo2.Text = Combo2.Items(11)
            Case Else
                Combo2.Text = Combo2.Items(0)
        End Select

        ' Durations for scheduled recording. Which one is shown is chosen later from time_eq_30.
        Combo3.Items.Insert(0, "01")
        Combo3.Items.Insert(1, "02")
        Combo3.Items.Insert(2, "05")
        Combo3.Items.Insert(3, "10")
        Combo3.Items.Insert(4, "20")
        '-------------------------------------Frame1.visible---------------------------------
        Select Case time_eq_2
            Case 0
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
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        '----------------------------------------Frame13.Visible, Option15,16,17---------------------------------------
        Select Case time_eq_4
            Case 0
                Frame13.Visible = False
            Case 1
                'nothing
            Case 2
                Option17.Visible = False
            Case 3
                Option16.Visible = False
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        '-------------------------------------------------------------------------------------------------------------
        Select Case time_eq_6
            Case 0
                frame14.Visible = False
            Case 1
                'nothing
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' "0" hides Frame8, the sound-detection on/off frame. This has to be settled before
        ' time_eq_24 checks Option34, because Option34's handler reads Frame8.Visible.
        Select Case time_eq_9
            Case 0
                Frame8.Visible = False
            Case 1

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' "0" hides Frame2, the sound-detection sensitivity frame.
        Select Case time_eq_3
            Case 0
                Frame2.Visible = False
            Case 1
                'nothing
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        '------------------------------------------Frame11.Visible-----------------------------------------------------
        Select Case time_eq_15
            Case 0
                Frame11.Visible = False
            Case 1

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' "0" hides the theme, clock-format and loop frames. Frame11 is then widened and its
        ' labels and combos are moved into the freed space. "1" lets time_eq_31 decide which of
        ' those frames to show.
        Select Case time_eq_16
            Case 0
                Frame12.Visible = False
                Frame15.Visible = False
                Frame21.Visible = False
                ' The widths and points are fixed pixel values in each control's container and are
                ' tied to the designer layout.
                Frame11.Width = 643
                Label8.Location = New System.Drawing.Point(470, 35)
                Label5.Location = New System.Drawing.Point(386, 57)
                Combo3.Location = New System.Drawing.Point(459, 57)
                Label3.Location = New System.Drawing.Point(130, 60)
                Label6.Location = New System.Drawing.Point(225, 35)
                Label4.Location = New System.Drawing.Point(276, 60)
                Label7.Location = New System.Drawing.Point(296, 35)
                Combo1.Location = New System.Drawing.Point(214, 57)
                Combo2.Location = New System.Drawing.Point(292, 57)
            Case 1

                ' Values 0 to 5 are display themes, shown in Frame12 with the 12h/24h frame unless
                ' time_eq_1 hid it. 6 and 7 are the loop recording choices in Frame21.
                Select Case time_eq_31
                    Case 0
                        Frame12.Visible = True
                        ' Frame15 is shown with the themes unless time_eq_1 = "1" hid it at the
                        ' top of the method.
                        Frame15.Visible = time_eq_1 <> "1"
                        Frame21.Visible = False
                    Case 1
                        Frame12.Visible = True
                        Frame15.Visible = time_eq_1 <> "1"
                        Frame21.Visible = False
                    Case 2
                        Frame12.Visible = True
                        Frame15.Visible = time_eq_1 <> "1"
                        Frame21.Visible = False
                    Case 3
                        Frame12.Visible = True
                        Frame15.Visible = time_eq_1 <> "1"
                        Frame21.Visible = False
                    Case 4
                        Frame12.Visible = True
                        Frame15.Visible = time_eq_1 <> "1"
                        Frame21.Visible = False
                    Case 5
                        Frame12.Visible = True
                        Frame15.Visible = time_eq_1 <> "1"
                        Frame21.Visible = False
                    ' Codes 6 and 7 swap the theme area for the loop-recording frame, so Frame12
                    ' and Frame21 are never both shown by this block.
                    Case 6
                        Frame12.Visible = False
                        Frame15.Visible = False
                        Frame21.Visible = True
                    Case 7
                        Frame12.Visible = False
                        Frame15.Visible = False
                        Frame21.Visible = True
                    Case Else
                        MsgBox("Norleto_setting.ini File Error")
                        End
                End Select

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        '------------------------------------------------------------------------------------------------------------
        If frame14.Visible = False Then
            If Frame13.Visible = False Then
                Frame2.Width = 343
            Else
                Frame2.Width = 219
            End If
        Else    'frame14.visible = true
            If Frame13.Visible = False Then
                frame14.Width = 242
            End If
        End If
        ' When the sound-detection frame is gone, the quality frame widens to 294 to use the
        ' space.
        If Frame8.Visible = False Then
            Frame1.Width = 294
        End If

        '----------------------------------------Option1~5--------------------------------------
        Select Case time_eq_17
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

        '-----------------------------------VOS ON/OFF------------------------------------
        Select Case time_eq_24
            Case 0
                Option34.Checked = True
            Case 1
                Option35.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        '-----------------------------------REC Indicator------------------------------------
        Select Case time_eq_21
            Case 0
                Option18.Checked = True
            Case 1
                Option18.Checked = True
            Case 2
                Option18.Checked = True
            Case 3
                Option18.Checked = True
            Case 4
                Option18.Checked = True
            Case 5
                Option19.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        '-----------------------------------VOS Level Option7, 8~11-------------------------------------
        Select Case time_eq_18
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

        '-----------------------------------SCHEDULE RECORDING Option41.42-------------------------------------
        Select Case time_eq_30
            Case 0
                Option41.Checked = True
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = False
                Label7.Visible = False
                Label8.Visible = False
                Combo1.Visible = False
                Combo2.Visible = False
                Combo3.Visible = False
                Combo3.Text = Combo3.Items(0)
            Case 1
                Option42.Checked = True
                Combo3.Text = Combo3.Items(0)
            Case 2
                Option41.Checked = True
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = False
                Label7.Visible = False
                Label8.Visible = False
                Combo1.Visible = False
                Combo2.Visible = False
                Combo3.Visible = False
                Combo3.Text = Combo3.Items(1)
            Case 3
                Option42.Checked = True
                Combo3.Text = Combo3.Items(1)
            Case 4
                Option41.Checked = True
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = False
                Label7.Visible = False
                Label8.Visible = False
                Combo1.Visible = False
                Combo2.Visible = False
                Combo3.Visible = False
                Combo3.Text = Combo3.Items(2)
            Case 5
                Option42.Checked = True
                Combo3.Text = Combo3.Items(2)
            Case 6
                Option41.Checked = True
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = False
                Label7.Visible = False
                Label8.Visible = False
                Combo1.Visible = False
                Combo2.Visible = False
                Combo3.Visible = False
                Combo3.Text = Combo3.Items(3)
            Case 7
                Option42.Checked = True
                Combo3.Text = Combo3.Items(3)
            Case 8
                Option41.Checked = True
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = False
                Label7.Visible = False
                Label8.Visible = False
                Combo1.Visible = False
                Combo2.Visible = False
                Combo3.Visible = False
                Combo3.Text = Combo3.Items(4)
            Case 9
                Option42.Checked = True
                Combo3.Text = Combo3.Items(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        '-----------------------------------MIC SENSE OPTION15, 16~17-------------------------------------
        Select Case time_eq_19
            Case 0
                Option15.Checked = True
            Case 1
                Option16.Checked = True
            Case 2
                Option17.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select


        '-----------------------------------THEME OPTION1~3-------------------------------------
        Select Case time_eq_31
            Case 0
                Option12.Checked = True
                Option22.Checked = True
            Case 1
                Option13.Checked = True
                Option22.Checked = True
            Case 2
                Option14.Checked = True
                Option22.Checked = True
            Case 3
                Option12.Checked = True
                Option21.Checked = True
            Case 4
                Option13.Checked = True
                Option21.Checked = True
            Case 5
                Option14.Checked = True
                Option21.Checked = True
            Case 6
                Option32.Checked = True
            Case 7
                Option31.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' The theme preview is shown only when the theme frame is.
        If Frame12.Visible = True Then
            PictureBox1.Visible = True
        Else
            PictureBox1.Visible = False
        End If

        ' The image index equals the time_eq_31 code: Option12/13/14 give 0/1/2 with 24-hour and
        ' 3/4/5 with 12-hour. For example, Option14 with Option21 gives image 5. With no theme
        ' option checked, the preview is hidden.
        If Option12.Checked = True Then
            If Option22.Checked = True Then
                PictureBox1.Image = ImageList1.Images(0)
            Else
                PictureBox1.Image = ImageList1.Images(3)
            End If
        ElseIf Option13.Checked = True Then
            If Option22.Checked = True Then
                PictureBox1.Image = ImageList1.Images(1)
            Else
                PictureBox1.Image = ImageList1.Images(4)
            End If
        ElseIf Option14.Checked = True Then
            If Option22.Checked = True Then
                PictureBox1.Image = ImageList1.Images(2)
            Else
                PictureBox1.Image = ImageList1.Images(5)
            End If
        Else
            PictureBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Finds and rereads the settings file instead of relying on state kept from Form17_Load. It
    ''' then builds the new line from the form, writes date_time.cfg and the .bak file, and ends the
    ''' application.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim temp_total_st_file_name As String = ""

        Dim total_st_filename_a As String = "\norleto_setting.ini"
        Dim total_st_filename_b As String = "\norleto_setting.bak"
        Dim total_st_filename_c As String = "\system_setting.ini"
        Dim total_st_filename_d As String = "\system_setting.bak"

        If Dir(total_st_filename_a, FileAttribute.Hidden) = "" Then     'norleto_setting.ini
            If Dir(total_st_filename_b, FileAttribute.Hidden) = "" Then     'norleto_setting.bak
                If Dir(total_st_filename_c, FileAttribute.Hidden) = "" Then     'system_setting.ini
                    If Dir(total_st_filename_d, FileAttribute.Hidden) = "" Then
                        'nothing
                    Else
                        temp_total_st_file_name = total_st_filename_d
                    End If
                Else
                    temp_total_st_file_name = total_st_filename_c
                End If
            Else
                temp_total_st_file_name = total_st_filename_b
            End If
        Else
            temp_total_st_file_name = total_st_filename_a
        End If

        FileOpen(1, temp_total_st_file_name, OpenMode.Input)

        Dim total_st_text As String

        total_st_text = LineInput(1)    'Load the total_st file

        ' The first 17 characters are copied back as they are. This keeps position 1 and the flags
        ' time_eq_1–time_eq_16 that Form17_Load read, so only positions 18–32 and 41–44 reflect
        ' the user's choices.
        Dim chip_model_number As String = Mid(total_st_text, 1, 17)
        Dim project_name As String = Mid(total_st_text, 33, 8)       'Project Name
        '-----------------------------norleto.ini settings load-------------------------------------
        FileClose(1)

        Dim time_str As String = ""

        Dim total_st_save_name As String = ""
        '-------------------------------------------------------------------------------------------
        Dim time_eq_18 As String = "0"
        Dim time_eq_17 As String = "0"
        Dim time_eq_19 As String
        Dim time_eq_21 As String
        Dim time_eq_20 As String
        Dim time_eq_22 As String
        Dim time_eq_23 As String
        Dim time_eq_25 As String
        Dim time_eq_26 As String
        Dim time_eq_27 As String
        Dim time_eq_28 As String
        Dim time_eq_29 As String
        Dim time_eq_24 As String
        '-------------------------------------------------------------------------------------------
        If Frame1.Visible = True Then
            If Option1.Checked = True Then
                time_eq_17 = "0"
            ElseIf Option2.Checked = True Then
                time_eq_17 = "1"
            ElseIf Option3.Checked = True Then
                time_eq_17 = "2"
            ElseIf Option4.Checked = True Then
                time_eq_17 = "3"
            ElseIf Option5.Checked = True Then
                time_eq_17 = "4"
            Else
                time_eq_17 = "9"
            End If
        Else    ' Disable
            time_eq_17 = "0"
        End If

        If Frame8.Visible = True Then
            If Option34.Checked = True Then
                time_eq_24 = "0"
            ElseIf Option35.Checked = True Then
                time_eq_24 = "1"
            Else
                time_eq_24 = "9"
            End If
        Else    ' Disable
            time_eq_24 = "0"
        End If

        If Frame2.Visible = True Then
            If Option7.Checked = True Then
                time_eq_18 = "0"
            ElseIf Option8.Checked = True Then
                time_eq_18 = "1"
            ElseIf Option9.Checked = True Then
                time_eq_18 = "2"
            ElseIf Option10.Checked = True Then
                time_eq_18 = "3"
            ElseIf Option11.Checked = True Then
                time_eq_18 = "4"
            Else
                time_eq_18 = "9"
            End If
        Else
            time_eq_18 = "0"
        End If

        ' Only two codes are written for the indicator: Option18 gives "0" and Option19 gives "5".
        If frame14.Visible = True Then
            If Option18.Checked = True Then
                time_eq_21 = "0"
            ElseIf Option19.Checked = True Then
                time_eq_21 = "5"
            Else
                time_eq_21 = "9"
            End If
        Else    ' Disable
            time_eq_21 = "0"
        End If

        ' Reverses the packing used in Form17_Load: Option41 gives an even code and Option42 an
        ' odd one, chosen by the Combo3 text. For example, Option41 with "10" gives "6", and
        ' Option42 with "20" gives "9". Text that matches no case leaves "0".
        Dim time_eq_30 As String = "0"
        If Frame11.Visible = True Then
            If Option41.Checked = True Then
                Select Case Combo3.Text()
                    Case "01"       '01
                        time_eq_30 = "0"
                    Case "02"       '02
                        time_eq_30 = "2"
                    Case "05"       '05
                        time_eq_30 = "4"
                    Case "10"       '10
                        time_eq_30 = "6"
                    Case "20"       '20
                        time_eq_30 = "8"
                End Select
            ElseIf Option42.Checked = True Then
                Select Case Combo3.Text()
                    Case "01"       '01
                        time_eq_30 = "1"
                    Case "02"       '02
                        time_eq_30 = "3"
                    Case "05"       '05
                        time_eq_30 = "5"
                    Case "10"       '10
                        time_eq_30 = "7"
                    Case "20"       '20
                        time_eq_30 = "9"
                End Select
            Else
                time_eq_30 = "0"
            End If
        Else    ' Disable
            time_eq_30 = "0"
        End If


        If Frame13.Visible = True Then
            If Option15.Checked = True Then
                time_eq_19 = "0"
            ElseIf Option16.Checked = True Then
                time_eq_19 = "1"
            ElseIf Option17.Checked = True Then
                time_eq_19 = "2"
            Else
                time_eq_19 = "0"
            End If
        Else    ' Disable
            time_eq_19 = "0"
        End If

        Dim time_eq_31 As String = "0"
        ' Frame12 is tested first, so the theme code wins if both frames are visible. A theme
        ' option with neither clock format checked stays "0".
        If Frame12.Visible = True Then
            If Option12.Checked = True Then
                If Option21.Checked = True Then
                    time_eq_31 = "3"
                ElseIf Option22.Checked = True Then
                    time_eq_31 = "0"
                End If
            ElseIf Option13.Checked = True Then
                If Option21.Checked = True Then
                    time_eq_31 = "4"
                ElseIf Option22.Checked = True Then
                    time_eq_31 = "1"
                End If
            ElseIf Option14.Checked = True Then
                If Option21.Checked = True Then
                    time_eq_31 = "5"
                ElseIf Option22.Checked = True Then
                    time_eq_31 = "2"
                End If
            Else
                time_eq_31 = "0"
            End If
        ElseIf Frame21.Visible = True Then
            If Option31.Checked = True Then
                time_eq_31 = "7"
            ElseIf Option32.Checked = True Then
                time_eq_31 = "6"
            Else
                time_eq_31 = "6"
            End If
        Else
            time_eq_31 = "0"
        End If
        ' The hour is taken only if Combo1.Text exactly matches "00" to "23". A typed "7" matches
        ' nothing and the hour stays "00".
        Dim time_eq_32 As String = "00"

        Dim combo1_compare As String
        Dim compare_minute As String

        For total_clock As Integer = 0 To 23
            If total_clock < 10 Then
                combo1_compare = "0" & total_clock
            Else
                combo1_compare = total_clock
            End If

            If Combo1.Text() = combo1_compare Then
                time_eq_32 = combo1_compare
            End If

        Next

        compare_minute = "00"

        ' Any two-digit minute from "00" to "59" is accepted here, not just the five-minute steps.
        ' A typed "07" is saved as "07", although Form17_Load shows such a value as "00".
        For total_min As Integer = 0 To 59
            If total_min < 10 Then
                combo1_compare = "0" & total_min
            Else
                combo1_compare = total_min
            End If

            If Combo2.Text() = combo1_compare Then
                compare_minute = combo1_compare
            End If

        Next
        '-----------------------------------------------------------------------

        time_eq_20 = "0"
        ' These and time_eq_20 above are fixed to 0; they fill positions 21, 23, 24 and 26 to 30.
        time_eq_22 = "0"
        time_eq_23 = "0"
        time_eq_25 = "0"
        time_eq_26 = "0"
        time_eq_27 = "0"
        time_eq_28 = "0"
        time_eq_29 = "0"

        ' Always 15 digits: time_eq_17 to time_eq_31, in the same order Form17_Load reads
        ' positions 18–32. For example, all-default choices give "000000000000000".
        total_st_save_name = time_eq_17 + time_eq_18 + time_eq_19 + time_eq_20 + time_eq_21 + time_eq_22 + time_eq_23 + time_eq_24 + time_eq_25 + time_eq_26 + time_eq_27 + time_eq_28 + time_eq_29 + time_eq_30 + time_eq_31
        ' Ten characters for positions 41–50. For example, hour "07" and minute "30" give
        ' "0730000000".
        time_str = time_eq_32 + compare_minute + "000000"

        ' A separate file at the drive root. It is replaced on every save.
        Dim total_st_filename As String = "\date_time.cfg"

        Dim writefile As Integer = FreeFile()

        FileOpen(1, total_st_filename, OpenMode.Output)

        ' The line is the current time as six space-separated fields, then "E", the 15 setting
        ' digits, " T" and the ten-character time string.
        Print(writefile, Format(Now(), "yyyy MM dd HH mm ss") + "E" + total_st_save_name + " T" + time_str)
        FileClose(1)

        ' Which file is written depends on which one was read. Content from an .ini goes into its
        ' hidden .bak partner and the .ini is then deleted, so the next Form17_Load picks up the
        ' .bak.
        Select Case temp_total_st_file_name
            Case total_st_filename_a
                If Dir(total_st_filename_b, FileAttribute.Hidden) = "" Then
                    FileOpen(1, total_st_filename_b, OpenMode.Output)
                    Print(writefile, chip_model_number + total_st_save_name + project_name + time_str)
                    FileClose(1)
                    ' The .bak is marked hidden after it is closed, matching the Hidden search
                    ' used to find it.
                    SetAttr(total_st_filename_b, FileAttribute.Hidden)
                Else
                    ' Clears Hidden so the existing .bak can be reopened for output, and sets it
                    ' again after writing.
                    SetAttr(total_st_filename_b, FileAttribute.Normal)
                    FileOpen(1, total_st_filename_b, OpenMode.Output)
                    Print(writefile, chip_model_number + total_st_save_name + project_name + time_str)
                    FileClose(1)
                    SetAttr(total_st_filename_b, FileAttribute.Hidden)
                End If
                ' Dir with the Hidden flag matches the .ini whether or not it is hidden. Its
                ' attribute is reset to Normal before Kill removes it.
                If Dir(total_st_filename_a, FileAttribute.Hidden) <> "" Then
                    SetAttr(total_st_filename_a, FileAttribute.Normal)
                    Kill(total_st_filename_a)
                End If
            ' Content from the .bak is rewritten in place, keeping the file hidden.
            Case total_st_filename_b
                SetAttr(total_st_filename_b, FileAttribute.Normal)
                FileOpen(1, total_st_filename_b, OpenMode.Output)
                Print(writefile, chip_model_number + total_st_save_name + project_name + time_str)
                FileClose(1)
                SetAttr(total_st_filename_b, FileAttribute.Hidden)
            ' Same pattern as the first pair: the second .ini is moved into its hidden .bak and
            ' then deleted.
            Case total_st_filename_c
                If Dir(total_st_filename_d, FileAttribute.Hidden) = "" Then
                    FileOpen(1, total_st_filename_d, OpenMode.Output)
                    Print(writefile, chip_model_number + total_st_save_name + project_name + time_str)
                    FileClose(1)
                    SetAttr(total_st_filename_d, FileAttribute.Hidden)
                Else
                    SetAttr(total_st_filename_d, FileAttribute.Normal)
                    FileOpen(1, total_st_filename_d, OpenMode.Output)
                    Print(writefile, chip_model_number + total_st_save_name + project_name + time_str)
                    FileClose(1)
                    SetAttr(total_st_filename_d, FileAttribute.Hidden)
                End If
                If Dir(total_st_filename_c, FileAttribute.Hidden) <> "" Then
                    SetAttr(total_st_filename_c, FileAttribute.Normal)
                    Kill(total_st_filename_c)
                End If
            Case total_st_filename_d
                SetAttr(total_st_filename_d, FileAttribute.Normal)
                FileOpen(1, total_st_filename_d, OpenMode.Output)
                Print(writefile, chip_model_number + total_st_save_name + project_name + time_str)
                FileClose(1)
                SetAttr(total_st_filename_d, FileAttribute.Hidden)
            ' An empty or unmatched file name leads straight to End, so nothing is written to any
            ' settings file.
            Case Else
                End
        End Select

        End

    End Sub

    ''' <summary>
    ''' Shows the current date and time. It fires at the 100 ms interval set in Form17_Load.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Label1.Text = (Format(Now(), "yyyy/MM/dd HH:mm:ss"))    'Clock

    End Sub

    ''' <summary>
    ''' Turning sound detection on makes all five level options selectable again.
    ''' </summary>
    Private Sub Option35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option35.CheckedChanged
        Option7.Enabled = True
        Option8.Enabled = True
        Option9.Enabled = True
        Option10.Enabled = True
        Option11.Enabled = True
    End Sub

    ''' <summary>
    ''' While the on/off frame is visible, choosing "off" greys out the level options. When Frame8
    ''' is hidden, they stay enabled.
    ''' </summary>
    Private Sub Option34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option34.CheckedChanged
        If Frame8.Visible = True Then
            Option7.Enabled = False
            Option8.Enabled = False
            Option9.Enabled = False
            Option10.Enabled = False
            Option11.Enabled = False
        Else
            Option7.Enabled = True
            Option8.Enabled = True
            Option9.Enabled = True
            Option10.Enabled = True
            Option11.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Scheduled recording takes Option1 and Option35 away. A checked Option1 moves to Option2, a
    ''' checked Option35 moves to Option34, and both are then disabled, so neither can be saved
    ''' together with a schedule.
    ''' </summary>
    Private Sub Option42_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option42.CheckedChanged

        Label3.Visible = True
        Label4.Visible = True
        Label5.Visible = True
        Label6.Visible = True
        Label7.Visible = True
        Label8.Visible = True
        Combo1.Visible = True
        Combo2.Visible = True
        Combo3.Visible = True
        If Option1.Checked = True Then
            Option2.Checked = True
        End If
        Option1.Enabled = False
        If Option35.Checked = True Then
            Option34.Checked = True
        End If
        Option35.Enabled = False

    End Sub

    ''' <summary>
    ''' Hides the schedule controls and re-enables Option1 and Option35. Choices that Option42 moved
    ''' are not put back.
    ''' </summary>
    Private Sub Option41_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option41.CheckedChanged
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False
        Label6.Visible = False
        Label7.Visible = False
        Label8.Visible = False
        Combo1.Visible = False
        Combo2.Visible = False
        Combo3.Visible = False
        Option1.Enabled = True
        Option35.Enabled = True

    End Sub

    Private Sub Option12_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option12.MouseHover

    End Sub

    Private Sub Option13_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option13.MouseHover

    End Sub

    Private Sub Option14_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option14.MouseHover

    End Sub

    Private Sub Option12_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option12.MouseLeave

    End Sub

    Private Sub Option13_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option13.MouseLeave

    End Sub

    Private Sub Option14_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option14.MouseLeave

    End Sub

    Private Sub Option15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option15.CheckedChanged

    End Sub

    Private Sub Option16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option16.CheckedChanged

    End Sub

    Private Sub Option17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option17.CheckedChanged

    End Sub

    ''' <summary>
    ''' Shows image 0 with 24-hour or 3 with 12-hour. If neither clock format is checked, the image
    ''' is left unchanged.
    ''' </summary>
    Private Sub Option12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option12.CheckedChanged

        If Option22.Checked = True Then
            PictureBox1.Image = ImageList1.Images(0)
        ElseIf Option21.Checked = True Then
            PictureBox1.Image = ImageList1.Images(3)
        End If

    End Sub

    Private Sub Option13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option13.CheckedChanged
        If Option22.Checked = True Then
            PictureBox1.Image = ImageList1.Images(1)
        ElseIf Option21.Checked = True Then
            PictureBox1.Image = ImageList1.Images(4)
        End If

    End Sub

    Private Sub Option14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option14.CheckedChanged
        If Option22.Checked = True Then
            PictureBox1.Image = ImageList1.Images(2)
        ElseIf Option21.Checked = True Then
            PictureBox1.Image = ImageList1.Images(5)
        End If
    End Sub

    ''' <summary>
    ''' Switching to 12-hour shows image 3, 4 or 5 for Option12, 13 or 14.
    ''' </summary>
    Private Sub Option21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option21.CheckedChanged
        If Option12.Checked = True Then
            PictureBox1.Image = ImageList1.Images(3)
        ElseIf Option13.Checked = True Then
            PictureBox1.Image = ImageList1.Images(4)
        ElseIf Option14.Checked = True Then
            PictureBox1.Image = ImageList1.Images(5)
        End If

    End Sub

    ''' <summary>
    ''' Switching to 24-hour shows image 0, 1 or 2 for Option12, 13 or 14.
    ''' </summary>
    Private Sub Option22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option22.CheckedChanged
        If Option12.Checked = True Then
            PictureBox1.Image = ImageList1.Images(0)
        ElseIf Option13.Checked = True Then
            PictureBox1.Image = ImageList1.Images(1)
        ElseIf Option14.Checked = True Then
            PictureBox1.Image = ImageList1.Images(2)
        End If
    End Sub

End Class
