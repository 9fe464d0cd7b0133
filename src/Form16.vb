' Edits a recorder's settings, which are stored as one fixed-width line of digit characters in a
' settings file at the drive root. Loading picks the first of four files that exists and fills
' each combo box from the setting digits at positions 18 to 31. It then uses the capability digits
' at positions 3 to 16 to hide a control or drop some of its options. Saving reads the same file
' again to keep its 17-character head and its trailing version text, and maps each visible combo's
' text back to a digit. It then writes a timestamped copy to date_time.cfg, rewrites the backup
' file, deletes the primary file if it was the one read, and ends the program. Both handlers match
' item texts as exact strings, leading spaces included, so the two lists must stay identical.
Imports System

Public Class Form16
    ''' <summary>
    ''' Runs in three phases in a fixed order: parse the record, select each combo's item by its
    ''' setting digit, then trim or hide controls by their capability digits. Selection comes before
    ''' trimming so that item indices still equal the stored digits when they are looked up.
    ''' </summary>
    Private Sub Form16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.Close()

        ' A 100 ms interval gives ten Timer1_Tick refreshes per second, so the clock in Label1
        ' shows each new second promptly.
        Timer1.Interval = 100

        Dim pathv_source As String                '파일 경로
        Dim pathv_bak1 As String
        Dim pathv_source_old As String
        Dim pathv_bak1_old As String

        Dim set_source As String
        Dim path_source_read As String          '소스 경로명

        ' These paths begin with a backslash, so they resolve against the root of the current
        ' drive, not the program folder. The first file found is read, in this order:
        ' norleto_setting.ini, its .bak, system_setting.ini, then its .bak.
        pathv_source = "\norleto_setting.ini"
        pathv_bak1 = "\norleto_setting.bak"
        pathv_source_old = "\system_setting.ini"
        pathv_bak1_old = "\system_setting.bak"

        ' This stays empty only if none of the four files exists, and the path is opened for input
        ' without a further check, so one of them must be present before the form loads.
        path_source_read = ""

        '파일 확인
        If Dir(pathv_source, FileAttribute.Hidden) = "" Then
            If Dir(pathv_bak1, FileAttribute.Hidden) = "" Then
                If Dir(pathv_source_old, FileAttribute.Hidden) = "" Then
                    If Dir(pathv_bak1_old, FileAttribute.Hidden) = "" Then
                    Else
                        path_source_read = pathv_bak1_old
                    End If
                Else
                    path_source_read = pathv_source_old
                End If
            Else
                path_source_read = pathv_bak1
            End If
        Else
            path_source_read = pathv_source
        End If

        ' Only the first line is read, so the whole record must sit on line one; file number 1 is
        ' released by FileClose once every field has been cut out.
        FileOpen(1, path_source_read, OpenMode.Input)
        set_source = LineInput(1)

        Dim use_mode_read As String, use_vos_level_read As String, use_mic_sense_read As String, use_low_cut_read As String
        Dim use_screen_off_read As String, use_repeat_read As String, use_equalizer_read As String, use_vos_read As String
        Dim use_not_use_01_read As String, use_language_read As String, use_auto_off_time_read As String, use_mic_ext_read As String
        Dim use_led_on_read As String, use_not_use_02_read As String
        Dim set_mode_read As String, set_vos_level_read As String, set_mic_sense_read As String, set_low_cut_read As String
        Dim set_screen_off_read As String, set_repeat_read As String, set_equalizer_read As String, set_vos_read As String
        Dim set_not_use_01_read As String, set_language_read As String, set_auto_off_time_read As String, set_mic_ext_read As String
        Dim set_led_on_read As String, set_not_use_02_read As String
        Dim set_version_read As String

        ' The record layout is: positions 3 to 16 hold capability flags, 18 to 31 hold the setting
        ' values, and the version text starts here at 33 and runs up to 15 characters. If the line
        ' is shorter, Mid returns a shorter or empty string rather than failing.
        set_version_read = Mid(set_source, 33, 15)
        ' Each capability digit sits exactly 15 positions before its setting digit; for example,
        ' the language flag is at 12 and the language value is at 27.
        use_mode_read = Mid(set_source, 3, 1)           '파일로딩
        use_vos_level_read = Mid(set_source, 4, 1)
        use_mic_sense_read = Mid(set_source, 5, 1)
        use_low_cut_read = Mid(set_source, 6, 1)
        use_screen_off_read = Mid(set_source, 7, 1)
        use_repeat_read = Mid(set_source, 8, 1)
        use_equalizer_read = Mid(set_source, 9, 1)
        use_vos_read = Mid(set_source, 10, 1)
        use_not_use_01_read = Mid(set_source, 11, 1)
        use_language_read = Mid(set_source, 12, 1)
        use_auto_off_time_read = Mid(set_source, 13, 1)
        use_mic_ext_read = Mid(set_source, 14, 1)
        use_led_on_read = Mid(set_source, 15, 1)
        use_not_use_02_read = Mid(set_source, 16, 1)
        set_mode_read = Mid(set_source, 18, 1)
        set_vos_level_read = Mid(set_source, 19, 1)
        set_mic_sense_read = Mid(set_source, 20, 1)
        set_low_cut_read = Mid(set_source, 21, 1)
        set_screen_off_read = Mid(set_source, 22, 1)
        set_repeat_read = Mid(set_source, 23, 1)
        set_equalizer_read = Mid(set_source, 24, 1)
        set_vos_read = Mid(set_source, 25, 1)
        set_not_use_01_read = Mid(set_source, 26, 1)
        set_language_read = Mid(set_source, 27, 1)
        set_auto_off_time_read = Mid(set_source, 28, 1)
        set_mic_ext_read = Mid(set_source, 29, 1)
        set_led_on_read = Mid(set_source, 30, 1)
        set_not_use_02_read = Mid(set_source, 31, 1)
        FileClose(1)

        TextBox1.Text = set_version_read
        ' Items are inserted in code order, so for every combo except Combo6 the item index equals
        ' the digit stored in the file.
        Combo10.Items.Insert(0, "  Korean")
        Combo10.Items.Insert(1, "  English")
        Combo10.Items.Insert(2, "  Japanese")
        Combo1.Items.Insert(0, "  PCM")
        Combo1.Items.Insert(1, "  XHQ")
        Combo1.Items.Insert(2, "  HQ")
        Combo1.Items.Insert(3, "  SP")
        Combo1.Items.Insert(4, "  LP")
        Combo8.Items.Insert(0, "  VOS Off")
        Combo8.Items.Insert(1, "  VOS On")
        Combo2.Items.Insert(0, "  +2 (Sensitivity Max)")
        Combo2.Items.Insert(1, "  +1 (Sensitivity High)")
        Combo2.Items.Insert(2, "   0 (Normal)")
        Combo2.Items.Insert(3, "  -1 (Sensitivity Low)")
        Combo2.Items.Insert(4, "  -2 (Sensitivity Min)")
        Combo3.Items.Insert(0, "  High")
        Combo3.Items.Insert(1, "  Normal")
        Combo3.Items.Insert(2, "  Low")
        Combo4.Items.Insert(0, "  On")
        Combo4.Items.Insert(1, "  Off")
        Combo7.Items.Insert(0, "  Default")
        Combo7.Items.Insert(1, "  Rock")
        Combo7.Items.Insert(2, "  House")
        Combo7.Items.Insert(3, "  Dance")
        Combo7.Items.Insert(4, "  Jazz")
        Combo7.Items.Insert(5, "  Ballad")
        Combo7.Items.Insert(6, "  R & B")
        Combo7.Items.Insert(7, "  Classic")
        ' This list's display order (Off, 1, Folder, All) differs from its stored codes, where 1
        ' means Folder and 2 means "1"; the Select on set_repeat_read and Button1_Click both swap
        ' them.
        Combo6.Items.Insert(0, "  Off")
        Combo6.Items.Insert(1, "  1")
        Combo6.Items.Insert(2, "  Folder")
        Combo6.Items.Insert(3, "  All")
        Combo5.Items.Insert(0, "  On")
        Combo5.Items.Insert(1, "  60 second")
        Combo5.Items.Insert(2, "  30 second")
        Combo5.Items.Insert(3, "  10 second")
        Combo5.Items.Insert(4, "  3 second")
        Combo11.Items.Insert(0, "  60 minute")
        Combo11.Items.Insert(1, "  30 minute")
        Combo11.Items.Insert(2, "  10 minute")
        Combo11.Items.Insert(3, "  3 minute")
        Combo11.Items.Insert(4, "  1 minute")
        Combo12.Items.Insert(0, "  MIC Internal")
        Combo12.Items.Insert(1, "  MIC External")
        Combo13.Items.Insert(0, "  LED Off")
        Combo13.Items.Insert(1, "  LED On")

        ' The one-character string is compared with integer cases, so a digit such as "2" matches
        ' Case 2 and selects item 2. Any other character shows the error box, and End then
        ' terminates the whole program without opening the form.
        Select Case set_language_read   '콤보 박스 초기화
            Case 0
                Combo10.Text = Combo10.Items(0)
            Case 1
                Combo10.Text = Combo10.Items(1)
            Case 2
                Combo10.Text = Combo10.Items(2)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_mode_read
            Case 0
                Combo1.Text = Combo1.Items(0)
            Case 1
                Combo1.Text = Combo1.Items(1)
            Case 2
                Combo1.Text = Combo1.Items(2)
            Case 3
                Combo1.Text = Combo1.Items(3)
            Case 4
                Combo1.Text = Combo1.Items(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_vos_read
            Case 0
                Combo8.Text = Combo8.Items(0)
            Case 1
                Combo8.Text = Combo8.Items(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_vos_level_read
            Case 0
                Combo2.Text = Combo2.Items(0)
            Case 1
                Combo2.Text = Combo2.Items(1)
            Case 2
                Combo2.Text = Combo2.Items(2)
            Case 3
                Combo2.Text = Combo2.Items(3)
            Case 4
                Combo2.Text = Combo2.Items(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_mic_sense_read
            Case 0
                Combo3.Text = Combo3.Items(0)
            Case 1
                Combo3.Text = Combo3.Items(1)
            Case 2
                Combo3.Text = Combo3.Items(2)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_low_cut_read
            Case 0
                Combo4.Text = Combo4.Items(0)
            Case 1
                Combo4.Text = Combo4.Items(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_equalizer_read
            Case 0
                Combo7.Text = Combo7.Items(0)
            Case 1
                Combo7.Text = Combo7.Items(1)
            Case 2
                Combo7.Text = Combo7.Items(2)
            Case 3
                Combo7.Text = Combo7.Items(3)
            Case 4
                Combo7.Text = Combo7.Items(4)
            Case 5
                Combo7.Text = Combo7.Items(5)
            Case 6
                Combo7.Text = Combo7.Items(6)
            Case 7
                Combo7.Text = Combo7.Items(7)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Code 1 selects index 2 ("Folder") and code 2 selects index 1 ("1"); codes 0 and 3 map
        ' straight across.
        Select Case set_repeat_read
            Case 0
                Combo6.Text = Combo6.Items(0)
            Case 1
                Combo6.Text = Combo6.Items(2)
            Case 2
                Combo6.Text = Combo6.Items(1)
            Case 3
                Combo6.Text = Combo6.Items(3)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_screen_off_read
            Case 0
                Combo5.Text = Combo5.Items(0)
            Case 1
                Combo5.Text = Combo5.Items(1)
            Case 2
                Combo5.Text = Combo5.Items(2)
            Case 3
                Combo5.Text = Combo5.Items(3)
            Case 4
                Combo5.Text = Combo5.Items(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_auto_off_time_read
            Case 0
                Combo11.Text = Combo11.Items(0)
            Case 1
                Combo11.Text = Combo11.Items(1)
            Case 2
                Combo11.Text = Combo11.Items(2)
            Case 3
                Combo11.Text = Combo11.Items(3)
            Case 4
                Combo11.Text = Combo11.Items(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_mic_ext_read
            Case 0
                Combo12.Text = Combo12.Items(0)
            Case 1
                Combo12.Text = Combo12.Items(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case set_led_on_read
            Case 0
                Combo13.Text = Combo13.Items(0)
            Case 1
                Combo13.Text = Combo13.Items(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' In the capability section, 0 hides the combo and its label and 1 leaves the full list.
        ' For language, VOS, VOS level, auto-off, mic source and LED, any other digit ends the
        ' program with no message.
        Select Case use_language_read
            Case 0
                Combo10.Visible = False
                Label14.Visible = False
            Case 1

            Case Else
                End
        End Select

        ' Items are removed from the highest index down, so an earlier removal never shifts a
        ' later target. For example, 8 removes LP, SP and XHQ, leaving PCM and HQ, and 9 removes
        ' only XHQ. A 0 clears the list as well as hiding it, and saving then writes "0" for the
        ' hidden combo.
        Select Case use_mode_read
            Case 0
                Combo1.Items.Clear()
                Combo1.Visible = False
                Label5.Visible = False
            Case 1

            Case 2
                Combo1.Items.RemoveAt(4)
            Case 3
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(3)
            Case 4
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(3)
                Combo1.Items.RemoveAt(2)
            Case 5
                Combo1.Items.RemoveAt(0)
            Case 6
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(0)
            Case 7
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(3)
                Combo1.Items.RemoveAt(0)
            Case 8
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(3)
                Combo1.Items.RemoveAt(1)
            Case 9
                Combo1.Items.RemoveAt(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case use_vos_read
            Case 0
                Combo8.Visible = False
                Label12.Visible = False
            Case 1

            Case Else
                End
        End Select

        Select Case use_vos_level_read
            Case 0
                Combo2.Visible = False
                Label6.Visible = False
            Case 1

            Case Else
                End
        End Select

        ' A 2 drops "Low" and a 3 drops "Normal"; both keep "High".
        Select Case use_mic_sense_read
            Case 0
                Combo3.Visible = False
                Label7.Visible = False
            Case 1

            Case 2
                Combo3.Items.RemoveAt(2)
            Case 3
                Combo3.Items.RemoveAt(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case use_low_cut_read
            Case 0
                Combo4.Visible = False
                Label8.Visible = False
            Case 1

            Case 2
                ' The label is renamed and shifted left while the combo keeps its On and Off
                ' items. Form16_MouseMove picks its tooltip wording by matching this exact label
                ' text.
                Label8.Text = "ALC(Auto Level Contol)"
                Label8.Left = 265
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case use_equalizer_read
            Case 0
                Combo7.Visible = False
                Label11.Visible = False
            Case 1

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' These removal indices refer to the display order, not to the stored codes. A 2 drops
        ' All, a 3 drops Folder, a 4 drops both and leaves Off and 1, and a 5 drops "1".
        Select Case use_repeat_read
            Case 0
                Combo6.Visible = False
                Label10.Visible = False
            Case 1

            Case 2
                Combo6.Items.RemoveAt(3)
            Case 3
                Combo6.Items.RemoveAt(2)
            Case 4
                Combo6.Items.RemoveAt(3)
                Combo6.Items.RemoveAt(2)
            Case 5
                Combo6.Items.RemoveAt(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case use_screen_off_read
            Case 0
                Combo5.Visible = False
                Label9.Visible = False
            Case 1

            ' A 2 removes only the last item, "3 second".
            Case 2
                Combo5.Items.RemoveAt(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case use_auto_off_time_read
            Case 0
                Combo11.Visible = False
                Label15.Visible = False
            Case 1

            Case Else
                End
        End Select

        Select Case use_mic_ext_read
            Case 0
                Combo12.Visible = False
                Label13.Visible = False
            Case 1

            Case Else
                End
        End Select

        Select Case use_led_on_read
            Case 0
                Combo13.Visible = False
                Label16.Visible = False
            Case 1

            Case Else
                End
        End Select

        ' When both of the last two rows are hidden, the frame, the button and the form height are
        ' moved up to close the gap. The string values are converted implicitly to the integer
        ' properties.
        If use_mic_ext_read = 0 AndAlso use_led_on_read = 0 Then
            Frame10.Top = "367"
            Button1.Top = "482"
            Me.Height = "594"
        End If
    End Sub

    ''' <summary>
    ''' Turns the current combo selections into a 14-digit value string, writes it out, and always
    ''' finishes with End, so the program exits after every save.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim pathv_source As String                '파일 경로
        Dim pathv_bak1 As String
        Dim pathv_source_old As String
        Dim pathv_bak1_old As String

        Dim set_source As String
        Dim path_date_time As String
        Dim path_source_read As String          '소스 경로명

        ' Repeats the lookup from Form16_Load so the save goes back into the same family of files,
        ' primary or old-named, that was read, because Form16_Load kept none of its values.
        pathv_source = "\norleto_setting.ini"
        pathv_bak1 = "\norleto_setting.bak"
        pathv_source_old = "\system_setting.ini"
        pathv_bak1_old = "\system_setting.bak"

        path_source_read = ""

        '파일 확인
        If Dir(pathv_source, FileAttribute.Hidden) = "" Then
            If Dir(pathv_bak1, FileAttribute.Hidden) = "" Then
                If Dir(pathv_source_old, FileAttribute.Hidden) = "" Then
                    If Dir(pathv_bak1_old, FileAttribute.Hidden) = "" Then
                    Else
                        path_source_read = pathv_bak1_old
                    End If
                Else
                    path_source_read = pathv_source_old
                End If
            Else
                path_source_read = pathv_bak1
            End If
        Else
            path_source_read = pathv_source
        End If

        FileOpen(1, path_source_read, OpenMode.Input)
        set_source = LineInput(1)

        Dim set_mode_read As String, set_vos_level_read As String, set_mic_sense_read As String, set_low_cut_read As String
        Dim set_screen_off_read As String, set_repeat_read As String, set_equalizer_read As String, set_vos_read As String
        Dim set_not_use_01_read As String, set_language_read As String, set_auto_off_time_read As String, set_mic_ext_read As String
        Dim set_led_on_read As String, set_not_use_02_read As String
        Dim set_values As String
        Dim set_head_read As String
        Dim set_version_read As String

        ' The head, which includes the capability flags, is copied unchanged. Rebuilding gives 17
        ' head characters, 14 new value digits and up to 16 characters from position 32, so a full
        ' line of 47 characters keeps its length and layout.
        set_head_read = Mid(set_source, 1, 17)
        set_version_read = Mid(set_source, 32, 16)
        FileClose(1)

        ' Each setting follows the same rule: a visible combo maps its exact text to a digit, a
        ' hidden combo writes "0", and unmatched text writes "9". A "9" would reach the error
        ' branch of the matching Select in Form16_Load on the next start.
        If Combo10.Visible Then
            If Combo10.Text = "  Korean" Then
                set_language_read = "0"
            ElseIf Combo10.Text = "  English" Then
                set_language_read = "1"
            ElseIf Combo10.Text = "  Japanese" Then
                set_language_read = "2"
            Else
                set_language_read = "9"
            End If
        Else
            set_language_read = "0"
        End If

        If Combo1.Visible Then
            If Combo1.Text = "  PCM" Then
                set_mode_read = "0"
            ElseIf Combo1.Text = "  XHQ" Then
                set_mode_read = "1"
            ElseIf Combo1.Text = "  HQ" Then
                set_mode_read = "2"
            ElseIf Combo1.Text = "  SP" Then
                set_mode_read = "3"
            ElseIf Combo1.Text = "  LP" Then
                set_mode_read = "4"
            Else
                set_mode_read = "9"
            End If
        Else
            set_mode_read = "0"
        End If

        If Combo8.Visible Then
            If Combo8.Text = "  VOS Off" Then
                set_vos_read = "0"
            ElseIf Combo8.Text = "  VOS On" Then
                set_vos_read = "1"
            Else
                set_vos_read = "9"
            End If
        Else
            set_vos_read = "0"
        End If

        If Combo2.Visible Then
            If Combo2.Text = "  +2 (Sensitivity Max)" Then
                set_vos_level_read = "0"
            ElseIf Combo2.Text = "  +1 (Sensitivity High)" Then
                set_vos_level_read = "1"
            ElseIf Combo2.Text = "   0 (Normal)" Then
                set_vos_level_read = "2"
            ElseIf Combo2.Text = "  -1 (Sensitivity Low)" Then
                set_vos_level_read = "3"
            ElseIf Combo2.Text = "  -2 (Sensitivity Min)" Then
                set_vos_level_read = "4"
            Else
                set_vos_level_read = "9"
            End If
        Else
            set_vos_level_read = "0"
        End If

        If Combo3.Visible Then
            If Combo3.Text = "  High" Then
                set_mic_sense_read = "0"
            ElseIf Combo3.Text = "  Normal" Then
                set_mic_sense_read = "1"
            ElseIf Combo3.Text = "  Low" Then
                set_mic_sense_read = "2"
            Else
                set_mic_sense_read = "9"
            End If
        Else
            set_mic_sense_read = "0"
        End If

        If Combo4.Visible Then
            If Combo4.Text = "  On" Then
                set_low_cut_read = "0"
            ElseIf Combo4.Text = "  Off" Then
                set_low_cut_read = "1"
            Else
                set_low_cut_read = "9"
            End If
        Else
            set_low_cut_read = "0"
        End If

        If Combo7.Visible Then
            If Combo7.Text = "  Default" Then
                set_equalizer_read = "0"
            ElseIf Combo7.Text = "  Rock" Then
                set_equalizer_read = "1"
            ElseIf Combo7.Text = "  House" Then
                set_equalizer_read = "2"
            ElseIf Combo7.Text = "  Dance" Then
                set_equalizer_read = "3"
            ElseIf Combo7.Text = "  Jazz" Then
                set_equalizer_read = "4"
            ElseIf Combo7.Text = "  Ballad" Then
                set_equalizer_read = "5"
            ElseIf Combo7.Text = "  R & B" Then
                set_equalizer_read = "6"
            ElseIf Combo7.Text = "  Classic" Then
                set_equalizer_read = "7"
            Else
                set_equalizer_read = "9"
            End If
        Else
            set_equalizer_read = "0"
        End If

        ' This reverses the swap in Form16_Load, so "1" is saved as code 2 and "Folder" as code 1.
        If Combo6.Visible Then
            If Combo6.Text = "  Off" Then
                set_repeat_read = "0"
            ElseIf Combo6.Text = "  1" Then
                set_repeat_read = "2"
            ElseIf Combo6.Text = "  Folder" Then
                set_repeat_read = "1"
            ElseIf Combo6.Text = "  All" Then
                set_repeat_read = "3"
            Else
                set_repeat_read = "9"
            End If
        Else
            set_repeat_read = "0"
        End If

        If Combo5.Visible Then
            If Combo5.Text = "  On" Then
                set_screen_off_read = "0"
            ElseIf Combo5.Text = "  60 second" Then
                set_screen_off_read = "1"
            ElseIf Combo5.Text = "  30 second" Then
                set_screen_off_read = "2"
            ElseIf Combo5.Text = "  10 second" Then
                set_screen_off_read = "3"
            ElseIf Combo5.Text = "  3 second" Then
                set_screen_off_read = "4"
            Else
                set_screen_off_read = "9"
            End If
        Else
            set_screen_off_read = "0"
        End If

        If Combo11.Visible Then
            If Combo11.Text = "  60 minute" Then
                set_auto_off_time_read = "0"
            ElseIf Combo11.Text = "  30 minute" Then
                set_auto_off_time_read = "1"
            ElseIf Combo11.Text = "  10 minute" Then
                set_auto_off_time_read = "2"
            ElseIf Combo11.Text = "  3 minute" Then
                set_auto_off_time_read = "3"
            ElseIf Combo11.Text = "  1 minute" Then
                set_auto_off_time_read = "4"
            Else
                set_auto_off_time_read = "9"
            End If
        Else
            set_auto_off_time_read = "0"
        End If

        If Combo12.Visible Then
            If Combo12.Text = "  MIC Internal" Then
                set_mic_ext_read = "0"
            ElseIf Combo12.Text = "  MIC External" Then
                set_mic_ext_read = "1"
            Else
                set_mic_ext_read = "9"
            End If
        Else
            set_mic_ext_read = "0"
        End If

        If Combo13.Visible Then
            If Combo13.Text = "  LED Off" Then
                set_led_on_read = "0"
            ElseIf Combo13.Text = "  LED On" Then
                set_led_on_read = "1"
            Else
                set_led_on_read = "9"
            End If
        Else
            set_led_on_read = "0"
        End If

        ' These fill positions 26 and 31 of the rebuilt line, and both are always written as "0".
        set_not_use_01_read = "0"
        set_not_use_02_read = "0"

        ' The concatenation order must match the read order in Form16_Load, positions 18 to 31,
        ' one digit each.
        set_values = set_mode_read & set_vos_level_read & set_mic_sense_read & set_low_cut_read & set_screen_off_read & set_repeat_read _
            & set_equalizer_read & set_vos_read & set_not_use_01_read & set_language_read & set_auto_off_time_read & set_mic_ext_read _
            & set_led_on_read & set_not_use_02_read

        ' The file sits at the drive root and is opened in Output mode, which truncates it, so it
        ' holds only the latest save.
        path_date_time = "\date_time.cfg"
        Dim n As Integer
        n = FreeFile()

        FileOpen(1, path_date_time, OpenMode.Output)
        ' The text written is a timestamp of year, month, day, hour, minute and second separated
        ' by spaces (19 characters), then "E", then the 14 value digits, 34 characters in all.
        ' Print adds no line terminator.
        Print(n, Format(Now, "yyyy MM dd HH mm ss") & "E" & set_values)
        FileClose(1)

        ' The file to write depends on which file was read, so saving always lands in that file's
        ' backup slot.
        Select Case path_source_read
            Case pathv_source
                ' When the primary file was read, the backup is written first and the primary is
                ' deleted afterwards, so the next load finds the backup as its second choice. At
                ' every step, one of the two files holds a record.
                If Dir(pathv_bak1, FileAttribute.Hidden) = "" Then
                    FileOpen(1, pathv_bak1, OpenMode.Output)
                    Print(n, (set_head_read & set_values & set_version_read))
                    FileClose(1)
                    SetAttr(pathv_bak1, FileAttribute.Hidden)
                Else
                    ' The hidden attribute is cleared before the rewrite and set again afterwards,
                    ' so the backup stays hidden between saves.
                    SetAttr(pathv_bak1, FileAttribute.Normal)
                    FileOpen(1, pathv_bak1, OpenMode.Output)
                    Print(n, (set_head_read & set_values & set_version_read))
                    FileClose(1)
                    SetAttr(pathv_bak1, FileAttribute.Hidden)
                End If
                ' The attribute is set to Normal before Kill, the same way the backup is unhidden
                ' before it is rewritten.
                If Dir(pathv_source, FileAttribute.Hidden) <> "" Then
                    SetAttr(pathv_source, FileAttribute.Normal)
                    Kill(pathv_source)
                Else

                End If
            ' If the backup was read, no primary file can exist, because the lookup would have
            ' chosen it first, so only the backup is rewritten in place.
            Case pathv_bak1
                SetAttr(pathv_bak1, FileAttribute.Normal)
                FileOpen(1, pathv_bak1, OpenMode.Output)
                Print(n, (set_head_read & set_values & set_version_read))
                FileClose(1)

                SetAttr(pathv_bak1, FileAttribute.Hidden)
            ' Same pattern as the primary pair: write or overwrite the old-named backup, leave it
            ' hidden, then delete the old-named source.
            Case pathv_source_old
                If Dir(pathv_bak1_old, FileAttribute.Hidden) = "" Then
                    FileOpen(1, pathv_bak1_old, OpenMode.Output)
                    Print(n, (set_head_read & set_values & set_version_read))
                    FileClose(1)
                    SetAttr(pathv_bak1_old, FileAttribute.Hidden)
                Else
                    SetAttr(pathv_bak1_old, FileAttribute.Normal)
                    FileOpen(1, pathv_bak1_old, OpenMode.Output)
                    Print(n, (set_head_read & set_values & set_version_read))
                    FileClose(1)
                    SetAttr(pathv_bak1_old, FileAttribute.Hidden)
                End If
                If Dir(pathv_source_old, FileAttribute.Hidden) <> "" Then
                    SetAttr(pathv_source_old, FileAttribute.Normal)
                    Kill(pathv_source_old)
                Else

                End If
            Case pathv_bak1_old
                SetAttr(pathv_bak1_old, FileAttribute.Normal)
                FileOpen(1, pathv_bak1_old, OpenMode.Output)
                Print(n, (set_head_read & set_values & set_version_read))
                FileClose(1)
                SetAttr(pathv_bak1_old, FileAttribute.Hidden)
            Case Else
                End
        End Select

        End
    End Sub

    ''' <summary>
    ''' Shows the current local time in Label1 on each tick, to the second.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = Format(Now, "yyyy/MM/dd HH:mm:ss")
    End Sub

    ''' <summary>
    ''' On every mouse move over the form, resets each combo's tooltip from its current text. The
    ''' texts must match the item strings exactly; when nothing matches, the combo keeps its
    ''' previous tooltip.
    ''' </summary>
    Private Sub Form16_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If Combo10.Text = "  Korean" Then
            ToolTip1.SetToolTip(Me.Combo10, "Korean language")
        ElseIf Combo10.Text = "  English" Then
            ToolTip1.SetToolTip(Me.Combo10, "English language")
        ElseIf Combo10.Text = "  Japanese" Then
            ToolTip1.SetToolTip(Me.Combo10, "Japanese language")
        End If

        If Combo1.Text = "  PCM" Then
            ToolTip1.SetToolTip(Me.Combo1, "Linear PCM high quality recording")
        ElseIf Combo1.Text = "  XHQ" Then
            ToolTip1.SetToolTip(Me.Combo1, "Ultra high quality recording")
        ElseIf Combo1.Text = "  HQ" Then
            ToolTip1.SetToolTip(Me.Combo1, "high quality recording")
        ElseIf Combo1.Text = "  SP" Then
            ToolTip1.SetToolTip(Me.Combo1, "Long time recording")
        ElseIf Combo1.Text = "  LP" Then
            ToolTip1.SetToolTip(Me.Combo1, "Very long time recording")
        End If

        If Combo8.Text = "  VOS Off" Then
            ToolTip1.SetToolTip(Me.Combo8, "Turning off sound detection")
        ElseIf Combo8.Text = "  VOS On" Then
            ToolTip1.SetToolTip(Me.Combo8, "Turning on sound detection")
        End If

        If Combo2.Text = "  +2 (Sensitivity Max)" Then
            ToolTip1.SetToolTip(Me.Combo2, "Response to very low sound")
        ElseIf Combo2.Text = "  +1 (Sensitivity High)" Then
            ToolTip1.SetToolTip(Me.Combo2, "Response to low sound")
        ElseIf Combo2.Text = "   0 (Normal)" Then
            ToolTip1.SetToolTip(Me.Combo2, "Basic setting")
        ElseIf Combo2.Text = "  -1 (Sensitivity Low)" Then
            ToolTip1.SetToolTip(Me.Combo2, "Response to loud sound")
        ElseIf Combo2.Text = "  -2 (Sensitivity Min)" Then
            ToolTip1.SetToolTip(Me.Combo2, "Response to very loud sound")
        End If

        If Combo3.Text = "  High" Then
            ToolTip1.SetToolTip(Me.Combo3, "Microphone high sensitivity")
        ElseIf Combo3.Text = "  Normal" Then
            ToolTip1.SetToolTip(Me.Combo3, "Microphone normal sensitivity")
        ElseIf Combo3.Text = "  Low" Then
            ToolTip1.SetToolTip(Me.Combo3, "Microphone low sensitivity")
        End If

        ' The tooltip wording depends on which caption Label8 carries, which is "ALC(Auto Level
        ' Contol)" after Form16_Load sees capability digit 2. For any other label text, Combo4's
        ' tooltip is left unchanged.
        If Label8.Text = "Low Cut (Low Frequency Cut)" Then
            If Combo4.Text = "  On" Then
                ToolTip1.SetToolTip(Me.Combo4, "Low frequency noise decrease : On")
            ElseIf Combo4.Text = "  Off" Then
                ToolTip1.SetToolTip(Me.Combo4, "Low frequency noise decrease : Off")
            End If
        ElseIf Label8.Text = "ALC(Auto Level Contol)" Then
            If Combo4.Text = "  On" Then
                ToolTip1.SetToolTip(Me.Combo4, "Microphone auto level contol : On")
            ElseIf Combo4.Text = "  Off" Then
                ToolTip1.SetToolTip(Me.Combo4, "Microphone auto level contol : Off")
            End If
        End If

        If Combo7.Text = "  Default" Then
            ToolTip1.SetToolTip(Me.Combo7, "Playback Equalizer Flat")
        ElseIf Combo7.Text = "  Rock" Then
            ToolTip1.SetToolTip(Me.Combo7, "Playback Equalizer Rock")
        ElseIf Combo7.Text = "  House" Then
            ToolTip1.SetToolTip(Me.Combo7, "Playback Equalizer House")
        ElseIf Combo7.Text = "  Dance" Then
            ToolTip1.SetToolTip(Me.Combo7, "Playback Equalizer Dance")
        ElseIf Combo7.Text = "  Jazz" Then
            ToolTip1.SetToolTip(Me.Combo7, "Playback Equalizer Jazz")
        ElseIf Combo7.Text = "  Ballad" Then
            ToolTip1.SetToolTip(Me.Combo7, "Playback Equalizer Ballad")
        ElseIf Combo7.Text = "  R & B" Then
            ToolTip1.SetToolTip(Me.Combo7, "Playback Equalizer R&B")
        ElseIf Combo7.Text = "  Classic" Then
            ToolTip1.SetToolTip(Me.Combo7, "Playback Equalizer Classic")
        End If

        ' Matches on display text, not stored codes, so the Folder and 1 swap does not affect
        ' these tooltips.
        If Combo6.Text = "  Off" Then
            ToolTip1.SetToolTip(Me.Combo6, "Repeat play : Off")
        ElseIf Combo6.Text = "  1" Then
            ToolTip1.SetToolTip(Me.Combo6, "Repeat play : 1 file")
        ElseIf Combo6.Text = "  Folder" Then
            ToolTip1.SetToolTip(Me.Combo6, "Repeat play : Folder")
        ElseIf Combo6.Text = "  All" Then
            ToolTip1.SetToolTip(Me.Combo6, "Repeat play : All file")
        End If

        If Combo5.Text = "  On" Then
            ToolTip1.SetToolTip(Me.Combo5, "LCD display time : Always on")
        ElseIf Combo5.Text = "  60 second" Then
            ToolTip1.SetToolTip(Me.Combo5, "LCD display time : 60 seconds")
        ElseIf Combo5.Text = "  30 second" Then
            ToolTip1.SetToolTip(Me.Combo5, "LCD display time : 30 seconds")
        ElseIf Combo5.Text = "  10 second" Then
            ToolTip1.SetToolTip(Me.Combo5, "LCD display time : 10 seconds")
        ElseIf Combo5.Text = "  3 second" Then
            ToolTip1.SetToolTip(Me.Combo5, "LCD display time : 3 seconds")
        End If

        If Combo11.Text = "  60 minute" Then
            ToolTip1.SetToolTip(Me.Combo11, "Auto Power Off Timer : 60 minute")
        ElseIf Combo11.Text = "  30 minute" Then
            ToolTip1.SetToolTip(Me.Combo11, "Auto Power Off Timer : 30 minute")
        ElseIf Combo11.Text = "  10 minute" Then
            ToolTip1.SetToolTip(Me.Combo11, "Auto Power Off Timer : 10 minute")
        ElseIf Combo11.Text = "  3 minute" Then
            ToolTip1.SetToolTip(Me.Combo11, "Auto Power Off Timer : 3 minute")
        ElseIf Combo11.Text = "  1 minute" Then
            ToolTip1.SetToolTip(Me.Combo11, "Auto Power Off Timer : 1 minute")
        End If

        If Combo12.Text = "  MIC Internal" Then
            ToolTip1.SetToolTip(Me.Combo12, "Internal micorphone")
        ElseIf Combo12.Text = "  MIC External" Then
            ToolTip1.SetToolTip(Me.Combo12, "External micorphone")
        End If

        ' The LED tooltip describes the On setting as a blink every 5 seconds, not a steady light.
        If Combo13.Text = "  LED Off" Then
            ToolTip1.SetToolTip(Me.Combo13, "Recording LED : Off")
        ElseIf Combo13.Text = "  LED On" Then
            ToolTip1.SetToolTip(Me.Combo13, "Recording LED : Blink with 5 seconds interval")
        End If


    End Sub
End Class
