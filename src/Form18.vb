''' <summary>
''' Shows the recorder's settings editor: it reads one fixed-width settings line from a settings
''' file on the root of the current drive, hides or disables controls according to the device
''' feature flags in that line, and checks the radio buttons that match the stored values. Button1
''' rebuilds the line from the controls and writes it back. It keeps the first 17 characters, the
''' 8-character field at 33 and five characters between 51 and 62 unchanged. It also writes a
''' timestamped copy to date_time.cfg and then ends the program. The Option handlers keep the
''' choices consistent while the user edits, for example scheduled recording against WAV and sound
''' detection.
''' </summary>
Public Class Form18

    ''' <summary>
    ''' Order matters here. Feature flags hide frames first, then frame widths are adjusted, and
    ''' only then are values checked. Checking Option34, Option41 or Option42 runs their
    ''' CheckedChanged handlers, and those read Frame8 visibility and change other options.
    ''' </summary>
    Private Sub Form18_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Closes the previous form before this one shows. Form18_Closed exits the whole
        ' application, so this form is the one that ends the program.
        Form1.Close()

        ' Any Korean UI culture, such as "ko" or "ko-KR", gets the Korean tooltips. Every other
        ' culture falls back to English.
        If System.Globalization.CultureInfo.CurrentUICulture.Name.StartsWith("ko") Then
            ToolTip1.SetToolTip(Option1, "리니어 PCM 고음질 녹음(WAV : 메모리 사용량 높음)")
            ToolTip1.SetToolTip(Option2, "초고음질 녹음(MP3)")
            ToolTip1.SetToolTip(Option3, "고음질 녹음(MP3)")
            ToolTip1.SetToolTip(Option4, "장시간 녹음(MP3)")
            ToolTip1.SetToolTip(Option5, "초장시간 녹음(MP3)")

            ToolTip1.SetToolTip(Option7, "매우 작은 소리에 반응")
            ToolTip1.SetToolTip(Option8, "작은 소리에 반응")
            ToolTip1.SetToolTip(Option9, "중간 소리에 반응")
            ToolTip1.SetToolTip(Option10, "큰 소리에 반응")
            ToolTip1.SetToolTip(Option11, "매우 큰 소리에 반응")

            ToolTip1.SetToolTip(Option34, "소리 감지 녹음 끄기")
            ToolTip1.SetToolTip(Option35, "소리 감지 녹음 켜기")

            ToolTip1.SetToolTip(Option41, "예약 녹음 : 꺼짐")
            ToolTip1.SetToolTip(Option42, "예약 녹음 : 켜짐")

            ToolTip1.SetToolTip(Option15, "마이크 감도 높음")
            ToolTip1.SetToolTip(Option16, "마이크 감도 중간")
            ToolTip1.SetToolTip(Option17, "마이크 감도 낮음")

            ToolTip1.SetToolTip(Option18, "녹음 표시등 : 녹음 중에는 표시등이 깜박임")
            ToolTip1.SetToolTip(Option19, "녹음 표시등 : 꺼짐")

            ToolTip1.SetToolTip(Option12, "보안 모드 : 켜짐")
            ToolTip1.SetToolTip(Option13, "보안 모드 : 꺼짐")

            ToolTip1.SetToolTip(Option31, "메모리 용량이 가득차면 오래된 파일 삭제 후 녹음")
            ToolTip1.SetToolTip(Option32, "메모리 용량이 가득차면 녹음 정지")



            ToolTip1.SetToolTip(Combo1, "예약녹음 시작 시간(시)")
            ToolTip1.SetToolTip(Combo2, "예약녹음 시작 시간(분)")
            ToolTip1.SetToolTip(Combo3, "예약녹음 지속 시간")

            ToolTip1.SetToolTip(Button1, "저장 후 종료")
            ToolTip1.SetToolTip(Button2, "비밀번호 변경")

            ToolTip1.SetToolTip(Frame1, "녹음 음질 설정")
            ToolTip1.SetToolTip(Frame8, "소리 감지 녹음 설정")
            ToolTip1.SetToolTip(Frame2, "소리 감지 녹음 민감도 설정")
            ToolTip1.SetToolTip(frame14, "녹음 표시등 설정")
            ToolTip1.SetToolTip(Frame13, "마이크 감도 설정")

            ToolTip1.SetToolTip(Frame21, "루프 녹음 설정")
            ToolTip1.SetToolTip(Frame11, "예약 녹음 설정")

            ToolTip1.SetToolTip(Frame12, "보안 모드 설정")
        Else
            ToolTip1.SetToolTip(Option1, "Linear PCM high quality recording(WAV)")
            ToolTip1.SetToolTip(Option2, "Ultra high quality recording(MP3)")
            ToolTip1.SetToolTip(Option3, "high quality recording(MP3)")
            ToolTip1.SetToolTip(Option4, "Long time recording(MP3)")
            ToolTip1.SetToolTip(Option5, "Very long time recording(MP3)")

            ToolTip1.SetToolTip(Option7, "Response to very low sound")
            ToolTip1.SetToolTip(Option8, "Response to low sound")
            ToolTip1.SetToolTip(Option9, "Normal setting")
            ToolTip1.SetToolTip(Option10, "Response to loud sound")
            ToolTip1.SetToolTip(Option11, "Response to very loud sound")

            ToolTip1.SetToolTip(Option34, "Turning off sound detection")
            ToolTip1.SetToolTip(Option35, "Turning on sound detection")

            ToolTip1.SetToolTip(Option41, "Schedule Recording : Off")
            ToolTip1.SetToolTip(Option42, "Schedule Recording : On")

            ToolTip1.SetToolTip(Option15, "Microphone high sensitivity")
            ToolTip1.SetToolTip(Option16, "Microphone normal sensitivity")
            ToolTip1.SetToolTip(Option17, "Microphone low sensitivity")

            ToolTip1.SetToolTip(Option18, "Recording indicator : Indicator blinks during recording")
            ToolTip1.SetToolTip(Option19, "Recording indicator : Off")

            ToolTip1.SetToolTip(Option12, "Secure mode : On")
            ToolTip1.SetToolTip(Option13, "Secure mode : Off")

            ToolTip1.SetToolTip(Option31, "overwrites oldest files when full")
            ToolTip1.SetToolTip(Option32, "Stop recording when memory is full")

            ToolTip1.SetToolTip(Combo1, "Start hour for scheduled recording")
            ToolTip1.SetToolTip(Combo2, "Start minute for scheduled recording")
            ToolTip1.SetToolTip(Combo3, "Scheduled recording duration")

            ToolTip1.SetToolTip(Button1, "Save and Exit")
            ToolTip1.SetToolTip(Button2, "Change Passcode")

        End If

        Dim List_help As String

        ' Sets the clock refresh to 100 ms. Timer1_Tick rewrites Label1 on each tick.
        Timer1.Interval = 100

        Dim txtname As String : Dim txtname_back As String
        Dim Binaryname As String : Dim Binaryname_back As String
        Dim file_name As String = "" '실제 읽어낼 파일 이름

        ' The paths start with a backslash, so they resolve against the root of the current drive.
        ' The Dir chain below takes the first file that exists in the order norleto_setting.ini,
        ' norleto_setting.bak, system_setting.ini, system_setting.bak. Passing
        ' FileAttribute.Hidden lets Dir also find the hidden .bak files that Button1 leaves
        ' behind.
        txtname = "\norleto_setting.ini" : txtname_back = "\norleto_setting.bak"
        Binaryname = "\system_setting.ini" : Binaryname_back = "\system_setting.bak"
        '' 설정파일 읽어옴
        If Dir(txtname, FileAttribute.Hidden) = "" Then
            If Dir(txtname_back, FileAttribute.Hidden) = "" Then
                If Dir(Binaryname, FileAttribute.Hidden) = "" Then
                    If Dir(Binaryname_back, FileAttribute.Hidden) = "" Then
                    Else
                        file_name = Binaryname_back
                    End If
                Else
                    file_name = Binaryname
                End If
            Else
                file_name = txtname_back
            End If
        Else
            file_name = txtname
        End If
        ' If none of the four files exists, file_name is still empty and FileOpen raises an error,
        ' so the form never finishes loading.
        FileOpen(1, file_name, OpenMode.Input)
        ' Only the first line is read. The whole configuration is one fixed-width record, and each
        ' field below is cut out by character position.
        Dim a As String = LineInput(1)

        ' Characters 33-40 are shown as they are in TextBox1. Button1 does not read TextBox1; it
        ' copies this slice from the file again.
        Dim txt_Vol As String = Mid(a, 33, 8)

        ' Characters 1-17 hold the feature flags that decide which frames appear. Button1 copies
        ' all 17 back verbatim, so this form can never change them.
        Dim txt_Mode As String = Mid(a, 3, 1)
        Dim txt_VOSLevels As String = Mid(a, 4, 1)
        Dim txt_MICsense As String = Mid(a, 5, 1)

        Dim txt_REF5 As String = Mid(a, 6, 1)

        Dim txt_RecLed As String = Mid(a, 7, 1)

        Dim txt_KeyEnable As String = Mid(a, 8, 1)

        Dim txt_REF1 As String = Mid(a, 9, 1)
        Dim txt_VOS_Enable As String = Mid(a, 10, 1)

        Dim txt_REF2 As String = Mid(a, 11, 1)
        Dim txt_REF3 As String = Mid(a, 12, 1)
        Dim txt_Encryption As String = Mid(a, 13, 1)
        Dim txt_REF4 As String = Mid(a, 14, 1)

        Dim txt_Test As String = Mid(a, 15, 1)

        Dim txt_Schedule_Enable As String = Mid(a, 16, 1)

        Dim txt_Loop_Enable As String = Mid(a, 17, 1)

        ' Characters 18-32 are the user-editable block. Button1 rebuilds it in the same positions:
        ' 18 format, 19 detection level, 20 mic sensitivity, 22 indicator, 25 detection on/off, 31
        ' schedule, 32 loop.
        Dim txt_FileFormat As String = Mid(a, 18, 1)

        Dim txt_VOSTime As String = Mid(a, 19, 1)

        Dim txt_MODE_Relay As String = Mid(a, 20, 1)
        Dim txt_REF6 As String = Mid(a, 21, 1)
        Dim txt_VOSLed As String = Mid(a, 22, 1)

        Dim txt_REF7 As String = Mid(a, 23, 1)

        Dim txt_Lowbattery As String = Mid(a, 24, 1)

        Dim txt_VOS As String = Mid(a, 25, 1)
        Dim txt_REF9 As String = Mid(a, 26, 1)
        Dim txt_Booting As String = Mid(a, 27, 1)
        Dim txt_REF10 As String = Mid(a, 28, 1)
        Dim txt_REF11 As String = Mid(a, 29, 1)
        Dim txt_REF12 As String = Mid(a, 30, 1)
        Dim txt_ScheduleRec As String = Mid(a, 31, 1)
        Dim txt_LoopRecord As String = Mid(a, 32, 1)
        ' Characters 41-42 are the scheduled start hour and 43-44 the minute. Button1 rewrites
        ' 45-50 as six zeros, so the values read into txt_Sche3 to txt_Sche5 do not survive a
        ' save.
        Dim txt_Schedule As String = Mid(a, 41, 2)
        Dim txt_Sche2 As String = Mid(a, 43, 2)
        Dim txt_Sche3 As String = Mid(a, 45, 2)
        Dim txt_Sche4 As String = Mid(a, 47, 2)
        Dim txt_Sche5 As String = Mid(a, 49, 2)
        ' Characters 51-63 hold the block Button1 builds as norleto_data. Characters 51, 53, 56,
        ' 59 and 62 are copied through unchanged.
        Dim txt_Encryption2 As String = Mid(a, 51, 1)
        ' Character 52 and characters 55, 58 and 61 together form the four-character code checked
        ' further down. Button1 writes g, h, w and Search1 into exactly these positions.
        Dim txt_Secure As String = Mid(a, 52, 1)

        Dim txt_Sche6 As String = Mid(a, 55, 1)
        Dim txt_Sche7 As String = Mid(a, 58, 1)
        Dim txt_Sche8 As String = Mid(a, 61, 1)


        FileClose(1)

        '' 설정을 읽어서 화면에 나타냄
        TextBox1.Text = txt_Vol


        ' Fills the hours as two-digit text, for example 7 becomes "07". The hour is preselected
        ' only when the text equals characters 41-42 exactly. Otherwise Combo1 stays empty and
        ' Button1 then saves "00".
        Dim hour As Integer
        For hour = 0 To 23
            If hour < 10 Then List_help = "0" & hour Else List_help = hour
            Combo1.Items.Insert(hour, List_help)

            If List_help = txt_Schedule Then Combo1.Text = Combo1.Items(hour)

        Next hour
        ' Only five-minute steps are offered. The index of each item is its minute divided by 5.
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

        ' Any stored minute that is not one of the listed steps, such as "07", is shown as "00".
        ' Saving then writes "00".
        Select Case txt_Sche2 'min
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

        ' The order of these items is what ties them to the schedule code. Item index n matches
        ' stored codes 2n and 2n+1, for example index 3 ("10") matches codes 6 and 7.
        Combo3.Items.Insert(0, "01")
        Combo3.Items.Insert(1, "02")
        Combo3.Items.Insert(2, "05")
        Combo3.Items.Insert(3, "10")
        Combo3.Items.Insert(4, "20")

        ' The one-character field is compared as text. It selects which quality options this
        ' device offers: 0 hides the whole frame, and 8 and 9 disable options instead of hiding
        ' them. Any other value shows the message and End stops the program at once.
        Select Case txt_Mode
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

            ' Cases 5 to 7 hide the WAV option (Option1) along with the MP3 options that cases 1
            ' to 3 hide.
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

        ' Character 5 is the mic sensitivity feature flag. 0 removes the mic frame and widens the
        ' indicator frame into the freed space. 2 and 3 each hide one of the three levels.
        Select Case txt_MICsense
            Case 0
                Frame13.Visible = False
                frame14.Width = 242
            Case 1
                'Nothing
            Case 2
                Option17.Visible = False
            Case 3
                Option16.Visible = False
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Character 7 only controls whether the indicator frame appears. The stored indicator
        ' value is read later from character 22.
        Select Case txt_RecLed
            Case 0
                frame14.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Character 10 shows or hides the sound detection on/off frame. Option34_CheckedChanged
        ' and the Frame1 width rule below both depend on this visibility.
        Select Case txt_VOS_Enable
            Case 0
                Frame8.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Character 4 shows or hides the detection sensitivity frame. When it is hidden, Button1
        ' writes "0" for the level.
        Select Case txt_VOSLevels
            Case 0
                Frame2.Visible = False
            Case 1

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Character 16 shows or hides the whole scheduled recording frame. When it is hidden,
        ' Button1 saves schedule code "0".
        Select Case txt_Schedule_Enable
            Case 0
                Frame11.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Character 17 shows or hides the loop recording frame. When it is hidden, Button1 saves
        ' "6", which means stop when full.
        Select Case txt_Loop_Enable
            Case 0
                Frame21.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Character 51 shows or hides the secure mode frame. When it is 0, Frame11 is widened to
        ' 643 and its labels and combos are moved to spread across the wider frame.
        Select Case txt_Encryption2
            Case 0
                Frame12.Visible = False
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
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select


        ' These widths are set after all the feature flags, because they depend on which
        ' neighbouring frames ended up hidden. Frame2 grows to 343 when both frames to its right
        ' are gone, and to 219 when only the indicator frame is gone.
        If frame14.Visible = False Then
            If Frame13.Visible = False Then
                Frame2.Width = 343
            Else Frame2.Width = 219
            End If
        End If


        ' With the detection on/off frame hidden, the quality frame is widened to 294.
        If Frame8.Visible = False Then Frame1.Width = 294

        Dim Encryption As String
        ' Builds the code from characters 52, 55, 58 and 61. For example, Button1 with secure mode
        ' off writes "1", "6", "0" and "5" there, which reads back as "1605" and checks Option13.
        Encryption = txt_Secure & txt_Sche6 & txt_Sche7 & txt_Sche8
        Select Case Encryption
            Case "1605"
                Option13.Checked = True
            Case "0000"
                Option12.Checked = True
            ' Unlike the other checks, this error does not end the program. Neither secure option
            ' is checked, and Button1 then treats the frame like secure mode off.
            Case Else
                MsgBox("Norleto_setting.ini File Error")
        End Select

        ' Character 18 matches Button1's Mode codes 0-4. The "9" that Button1 writes when no
        ' option is checked falls into Case Else here.
        Select Case txt_FileFormat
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

        ' Checking Option34 here also runs Option34_CheckedChanged. That disables the five
        ' sensitivity options when the detection frame is visible.
        Select Case txt_VOS
            Case 0
                Option34.Checked = True
            Case 1
                Option35.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Codes 0 to 4 all show "blinks" (Option18), but Button1 writes Option18 back as "0". So a
        ' stored 1-4 becomes 0 after a save.
        Select Case txt_VOSLed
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

        Select Case txt_VOSTime
            Case 0 '+2
                Option7.Checked = True
            Case 1 '+1
                Option8.Checked = True
            Case 2 '0
                Option9.Checked = True
            Case 3 '-1
                Option10.Checked = True
            Case 4 '-2
                Option11.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Character 31 packs on/off and duration together. An even code means off and an odd code
        ' means on, and the code divided by 2 (integer division) is the Combo3 index. For example,
        ' 7 means on with "10". When off, the schedule controls are hidden here directly, so the
        ' result does not depend on whether Option41's handler fires.
        Select Case txt_ScheduleRec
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
                ' Checking Option42 runs its handler after the format and detection values were
                ' already applied above. So a stored WAV choice is switched to Option2 and
                ' detection is turned off on screen.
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

        ' Character 20 holds the mic sensitivity level: 0 high, 1 normal, 2 low. This matches the
        ' MODE_Relay codes that Button1 writes.
        Select Case txt_MODE_Relay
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

        ' Codes 0 to 5 check neither loop option, and Button1 then saves "6". Only 6 (stop when
        ' full) and 7 (overwrite oldest) map to a choice.
        Select Case txt_LoopRecord
            Case 0
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
                Option32.Checked = True
            Case 7
                Option31.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select


    End Sub  '여기서부터 수정된거 읽어내는 것


    ''' <summary>
    ''' Rebuilds the 63-character record from the form and from the unchanged parts of the file it
    ''' reads again here. It writes that record to the .bak partner of whichever file was found,
    ''' deletes the .ini when one was the source, and then ends the program.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim txtname As String : Dim txtname_back As String ' 같은 파일 있는 경우 읽어주는 프로그램에서 파일을 제대로 readin 하지 않은 경우를 대비해서 설정
        Dim Binaryname As String : Dim Binaryname_back As String
        Dim file_name As String = ""

        ' Uses the same search order as Form18_Load, so the file found here decides which .bak
        ' file receives the new record in the Select at the end.
        txtname = "\norleto_setting.ini" : txtname_back = "\norleto_setting.bak" 'txt binary
        Binaryname = "\system_setting.ini" : Binaryname_back = "\system_setting.bak"

        '' 설정파일 읽어옴
        If Dir(txtname, FileAttribute.Hidden) = "" Then
            If Dir(txtname_back, FileAttribute.Hidden) = "" Then
                If Dir(Binaryname, FileAttribute.Hidden) = "" Then
                    If Dir(Binaryname_back, FileAttribute.Hidden) = "" Then
                    Else
                        file_name = Binaryname_back
                    End If
                Else
                    file_name = Binaryname
                End If
            Else
                file_name = txtname_back
            End If
        Else
            file_name = txtname
        End If
        FileOpen(1, file_name, OpenMode.Input)
        Dim a As String = LineInput(1)
        ' The 17 feature-flag characters and the 8-character field are taken from the file, not
        ' from the controls. That keeps them byte-for-byte unchanged.
        Dim txt_Head As String = Mid(a, 1, 17)
        Dim txt_Vol As String = Mid(a, 33, 8)

        ' These are the five characters of positions 51-63 that norleto_data copies through
        ' unchanged.
        Dim txt_Encryption2 As String = Mid(a, 51, 1)
        Dim txt_Encryption3 As String = Mid(a, 53, 1)
        Dim txt_Encryption4 As String = Mid(a, 56, 1)
        Dim txt_Encryption5 As String = Mid(a, 59, 1)
        Dim txt_Encryption6 As String = Mid(a, 62, 1)

        FileClose(1)

        Dim Mode As String ' 20.01.27
        ' A hidden quality frame saves "0". A visible frame with nothing checked saves "9", a code
        ' Form18_Load rejects at character 18.
        If Frame1.Visible = True Then
            If Option1.Checked = True Then
                Mode = "0"
            ElseIf Option2.Checked = True Then
                Mode = "1"
            ElseIf Option3.Checked = True Then
                Mode = "2"
            ElseIf Option4.Checked = True Then
                Mode = "3"
            ElseIf Option5.Checked = True Then
                Mode = "4"
            Else
                Mode = "9"
            End If
        Else
            Mode = "0"
        End If

        Dim Vos_On As String
        ' "9" means the frame is visible but neither button is checked. Form18_Load accepts only 0
        ' or 1 at character 25.
        If Frame8.Visible = True Then
            If Option34.Checked = True Then
                Vos_On = "0"
            ElseIf Option35.Checked = True Then
                Vos_On = "1"
            Else
                Vos_On = "9"
            End If
        Else
            Vos_On = "0"
        End If

        Dim VOS_Level As String ' 20.01.27

        ' The options map in order to codes 0 to 4, which Form18_Load reads back from character
        ' 19.
        If Frame2.Visible = True Then

            If Option7.Checked = True Then
                VOS_Level = "0"
            ElseIf Option8.Checked = True Then
                VOS_Level = "1"
            ElseIf Option9.Checked = True Then
                VOS_Level = "2"
            ElseIf Option10.Checked = True Then
                VOS_Level = "3"
            ElseIf Option11.Checked = True Then
                VOS_Level = "4"
            Else
                VOS_Level = "9"
            End If
        Else
            VOS_Level = "0"
        End If

        Dim VOS_Rec_T As String
        ' "Blinks" becomes "0" and "Off" becomes "5". These are the two values Form18_Load
        ' separates at character 22.
        If frame14.Visible = True Then
            If Option18.Checked = True Then
                VOS_Rec_T = "0"
            ElseIf Option19.Checked = True Then
                VOS_Rec_T = "5"
            Else
                VOS_Rec_T = "9"
            End If
        Else
            VOS_Rec_T = "0"
        End If

        Dim Mode2_Time As String

        Mode2_Time = "0"

        ' Off gives even codes and on gives odd codes for durations "01", "02", "05", "10" and
        ' "20". For example, on with "05" gives "5". If Combo3 holds any other text, the code
        ' stays "0".
        If Frame11.Visible = True Then
            If Option41.Checked = True Then
                If Combo3.Text = "01" Then
                    Mode2_Time = "0"
                ElseIf Combo3.Text = "02" Then
                    Mode2_Time = "2"
                ElseIf Combo3.Text = "05" Then
                    Mode2_Time = "4"
                ElseIf Combo3.Text = "10" Then
                    Mode2_Time = "6"
                ElseIf Combo3.Text = "20" Then
                    Mode2_Time = "8"
                End If

            ElseIf Option42.Checked = True Then
                If Combo3.Text = "01" Then
                    Mode2_Time = "1"
                ElseIf Combo3.Text = "02" Then
                    Mode2_Time = "3"
                ElseIf Combo3.Text = "05" Then
                    Mode2_Time = "5"
                ElseIf Combo3.Text = "10" Then
                    Mode2_Time = "7"
                ElseIf Combo3.Text = "20" Then
                    Mode2_Time = "9"
                End If
            Else
                Mode2_Time = "0"
            End If
        Else
            Mode2_Time = "0"
        End If

        Dim MODE_Relay As String
        ' With nothing checked, or the frame hidden, this falls back to "0", which is high
        ' sensitivity.
        If Frame13.Visible = True Then
            If Option15.Checked = True Then
                MODE_Relay = "0"
            ElseIf Option16.Checked = True Then
                MODE_Relay = "1"
            ElseIf Option17.Checked = True Then
                MODE_Relay = "2"
            Else
                MODE_Relay = "0"
            End If
        Else
            MODE_Relay = "0"
        End If

        Dim VOS_Mode As String  ' 20.1.30
        Dim i As Integer
        Dim C, D, E_Min As String
        Dim aaa, bbb, ccc, ddd, eee, fff, ggg, zzz As String
        Dim Date_time As String : Dim Timer_Set As String
        Dim Search1 As String : Dim Search2 As String : Dim Search3 As String : Dim Search4 As String
        Dim g As String : Dim h As String : Dim w As String

        Dim recordFile As String
        Dim recordFileNum As Integer

        VOS_Mode = "0"
        ' "7" means overwrite oldest. Every other case, including a hidden frame, saves "6", which
        ' means stop when full.
        If Frame21.Visible = True Then
            If Option31.Checked = True Then
                VOS_Mode = "7"
            ElseIf Option32.Checked = True Then
                VOS_Mode = "6"
            Else
                VOS_Mode = "6"
            End If
        Else
            VOS_Mode = "6"
        End If
        ' These four characters go to positions 52, 55, 58 and 61. "0000" means secure on. Any
        ' other case, including a hidden frame, writes the pattern that Form18_Load reads as
        ' secure off.
        If Frame12.Visible = True Then
            If Option13.Checked = True Then
                g = "1" : h = "6" : w = "0" : Search1 = "5"
            ElseIf Option12.Checked = True Then
                g = "0" : h = "0" : w = "0" : Search1 = "0"
            Else
                g = "1" : h = "6" : w = "0" : Search1 = "5"
            End If
        Else
            g = "1" : h = "6" : w = "0" : Search1 = "5"
        End If

        ' Keeps Combo1's text only if it is a two-digit hour from "00" to "23". Anything else
        ' leaves "00".
        D = "00"

        For i = 0 To 23
            If i < 10 Then
                Date_time = "0" & i
            Else
                Date_time = i
            End If

            If Combo1.Text = Date_time Then D = Date_time ' 20.01
        Next i

        ' Checks for any two-digit minute from 00 to 59, not only the five-minute steps. Anything
        ' else leaves "00".
        E_Min = "00" '20.01
        For i = 0 To 59
            If i < 10 Then
                Timer_Set = "0" & i
            Else
                Timer_Set = i
            End If

            If Combo2.Text = Timer_Set Then
                E_Min = Timer_Set '20.01
            End If
        Next i

        ' These zeros fill positions 21, 23, 24 and 26-30, so whatever the file held there is
        ' overwritten with "0" on every save.
        aaa = "0" : bbb = "0" : ccc = "0" : ddd = "0" : eee = "0" : fff = "0" : ggg = "0" : zzz = "0"
        Search2 = "8" : Search3 = "9" : Search4 = "6"
        C = "7"
        ' The 15 characters of date_time_data fill positions 18-32 in the order Form18_Load reads
        ' them: format, level, mic, 0, indicator, 0, 0, detection, five zeros, schedule, loop.
        Dim date_time_data As String : Dim time_data2 As String : Dim norleto_data As String : Dim norleto_data_binary As String
        '이까지 설정창에서 선택한거 읽어냄 아래는 내부적인 계산
        date_time_data = Mode & VOS_Level & MODE_Relay & aaa & VOS_Rec_T & bbb & ccc & Vos_On & ddd & eee & fff & ggg & zzz & Mode2_Time & VOS_Mode

        ' Here + binds tighter than &, but both concatenate strings, so hour "07" and minute "35"
        ' give "0735000000". These are the 10 characters at positions 41-50.
        time_data2 = D & E_Min + "000000"
        ' Positions 51-63 alternate between the copied characters and fixed or secure-mode
        ' characters: 51 copied, 52 g, 53 copied, 54 "8", 55 h, 56 copied, 57 "9", 58 w, 59
        ' copied, 60 "6", 61 Search1, 62 copied, 63 "7".
        norleto_data = txt_Encryption2 & g & txt_Encryption3 & Search2 & h & txt_Encryption4 & Search3 & w & txt_Encryption5 & Search4 & Search1 & txt_Encryption6 & C
        '' 계산해서 내부값 만듦
        norleto_data_binary = txt_Head & date_time_data & txt_Vol & time_data2 & norleto_data ' 설정을 한줄로 만듦

        ' date_time.cfg is rewritten on every save with the current time in front of the same
        ' data, split by "E" and " T" markers. It does not include the 17-character head or the
        ' 8-character field.
        recordFile = "\date_time.cfg"
        recordFileNum = FreeFile()        ' 파일 번호 할당
        FileOpen(1, recordFile, OpenMode.Output) ' 파일을 엽니다.

        Print(recordFileNum, Format(Now, "yyyy MM dd HH mm ss") & "E" & date_time_data & " T" & time_data2 & norleto_data)
        FileClose(1) '파일을 닫는다.

        Select Case file_name
            Case txtname
                ' A hidden .bak has its hidden attribute cleared before it is overwritten and set
                ' again afterwards. Windows refuses to overwrite a hidden file through a normal
                ' create, so the attribute has to be cleared first.
                If Dir(txtname_back, FileAttribute.Hidden) = "" Then
                    FileOpen(1, txtname_back, OpenMode.Output)
                    Print(recordFileNum, norleto_data_binary)
                    FileClose(1)
                    SetAttr(txtname_back, vbHidden)
                Else
                    SetAttr(txtname_back, vbNormal)
                    FileOpen(1, txtname_back, OpenMode.Output)
                    Print(recordFileNum, norleto_data_binary)
                    FileClose(1)
                    SetAttr(txtname_back, vbHidden)
                End If

                ' After the backup is written, the .ini is deleted. The next Form18_Load then
                ' finds the .bak one step lower in its search order.
                If Dir(txtname, FileAttribute.Hidden) <> "" Then
                    SetAttr(txtname, vbNormal)
                    Kill(txtname)
                End If

            ' When the .bak was the source, the .bak is overwritten in place and no .ini is
            ' created.
            Case txtname_back
                SetAttr(txtname_back, vbNormal)
                FileOpen(1, txtname_back, OpenMode.Output)
                Print(recordFileNum, norleto_data_binary)
                FileClose(1)
                SetAttr(txtname_back, vbHidden)

            Case Binaryname
                If Dir(Binaryname_back, FileAttribute.Hidden) = "" Then
                    FileOpen(1, Binaryname_back, OpenMode.Output)
                    Print(recordFileNum, norleto_data_binary)
                    FileClose(1)
                    SetAttr(Binaryname_back, vbHidden)
                Else
                    SetAttr(Binaryname_back, vbNormal)
                    FileOpen(1, Binaryname_back, OpenMode.Output)
                    Print(recordFileNum, norleto_data_binary)
                    FileClose(1)
                    SetAttr(Binaryname_back, vbHidden)
                End If
                If Dir(Binaryname, FileAttribute.Hidden) <> "" Then
                    SetAttr(Binaryname, vbNormal)
                    Kill(Binaryname)
                End If

            Case Binaryname_back
                SetAttr(Binaryname_back, vbNormal)
                FileOpen(1, Binaryname_back, OpenMode.Output)
                Print(recordFileNum, norleto_data_binary)
                FileClose(1)
                SetAttr(Binaryname_back, vbHidden)

            ' No file name matched, so the program ends without writing the settings record.
            Case Else
                End
        End Select

        ' Saving always ends the whole program, so the form never goes back to an editing state
        ' after Button1.
        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' Shows the current local time in Label1, updated every 100 ms by the interval set in
    ''' Form18_Load.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label1.Text = Format(Now(), "yyyy/MM/dd HH:mm:ss")
    End Sub

    ''' <summary>
    ''' Turning detection on re-enables every sensitivity option, including any that
    ''' Option34_CheckedChanged had disabled.
    ''' </summary>
    Private Sub Option35_CheckedChanged(sender As Object, e As EventArgs) Handles Option35.CheckedChanged
        Option7.Enabled = True
        Option8.Enabled = True
        Option9.Enabled = True
        Option10.Enabled = True
        Option11.Enabled = True
    End Sub



    ''' <summary>
    ''' CheckedChanged fires when Option34 is checked and also when it is unchecked. So this handler
    ''' runs both when detection is turned off and when it is turned on through Option35. Option35's
    ''' handler then enables the options again. With Frame8 hidden, detection cannot be switched, so
    ''' the options are kept enabled.
    ''' </summary>
    Private Sub Option34_CheckedChanged(sender As Object, e As EventArgs) Handles Option34.CheckedChanged
        '' 소리 감지 기능이 켜진 경우 VOS 레벨을 선택할 수 있게 끄면 안되게 하는 함수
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
    ''' Scheduled recording cannot be combined with WAV or sound detection. A WAV choice moves to
    ''' Option2 and detection moves to off before those buttons are disabled, so no disabled option
    ''' stays checked.
    ''' </summary>
    Private Sub Option42_CheckedChanged(sender As Object, e As EventArgs) Handles Option42.CheckedChanged
        Label3.Visible = True
        Label4.Visible = True
        Label5.Visible = True
        Label6.Visible = True
        Label7.Visible = True
        Label8.Visible = True
        Combo1.Visible = True
        Combo2.Visible = True
        Combo3.Visible = True
        If Option1.Checked = True Then Option2.Checked = True
        Option1.Enabled = False
        If Option35.Checked = True Then Option34.Checked = True
        Option35.Enabled = False
    End Sub

    ''' <summary>
    ''' Hides the schedule controls and lifts the limits that Option42_CheckedChanged set. It does
    ''' not restore an earlier WAV or detection choice.
    ''' </summary>
    Private Sub Option41_CheckedChanged(sender As Object, e As EventArgs) Handles Option41.CheckedChanged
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

    ''' <summary>
    ''' Uses Click rather than CheckedChanged, so the warning appears only when the user picks
    ''' secure mode on, not when Form18_Load checks Option12 in code.
    ''' </summary>
    Private Sub Option12_Click(sender As Object, e As EventArgs) Handles Option12.Click
        If System.Globalization.CultureInfo.CurrentUICulture.Name.StartsWith("ko") Then
            MsgBox("제품이 보안 모드일 때는" & Chr(13) & Chr(10) & "저장된 파일에 접근할 수 없습니다.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "경고")
        Else
            MsgBox("Saved files cannot be accessed" & Chr(13) & Chr(10) & "while the product is in security mode.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Warning")
        End If
    End Sub

    ''' <summary>
    ''' Clears focus before hiding this form and showing Form20. The form is only hidden, not
    ''' closed, so Form18_Closed and its Application.Exit do not run here.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.ActiveControl = Nothing
        Form20.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Closing this form ends the whole application, because Form1 was already closed in
    ''' Form18_Load.
    ''' </summary>
    Private Sub Form18_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Application.Exit()
    End Sub
End Class
