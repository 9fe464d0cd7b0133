''' <summary>
''' Lets the user view and change recording settings stored as one fixed-width text line in a
''' settings file at the root of the current drive. On load, the form takes the first of four
''' candidate files that exists and reads its first line. Digits at fixed positions in that line
''' hide frames, disable options and check the options matching the stored values. Button1 reads the
''' same file again and turns the checked options back into a 14-digit block. It writes that block
''' with the current time to date_time.cfg, writes the merged line to the hidden .bak companion,
''' removes an .ini source and ends the application. Timer1 only refreshes a clock label.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Closes the default instance of Form2 as soon as this form starts loading.
        Form2.Close()

        Me.ToolTip1.SetToolTip(Me.Option1, "Linear PCM high quality recording")
        Me.ToolTip1.SetToolTip(Me.Option2, "Ultra high quality recording")
        Me.ToolTip1.SetToolTip(Me.Option3, "high quality recording")
        Me.ToolTip1.SetToolTip(Me.Option4, "Long time recording")
        Me.ToolTip1.SetToolTip(Me.Option5, "Very long time recording")

        Me.ToolTip1.SetToolTip(Me.Option7, "Response to very low sound")
        Me.ToolTip1.SetToolTip(Me.Option8, "Response to low sound")
        Me.ToolTip1.SetToolTip(Me.Option9, "Normal setting")
        Me.ToolTip1.SetToolTip(Me.Option10, "Response to loud sound")
        Me.ToolTip1.SetToolTip(Me.Option11, "Response to very loud sound")

        Me.ToolTip1.SetToolTip(Me.Option12, "Microphone high sensitivity")
        Me.ToolTip1.SetToolTip(Me.Option13, "Microphone normal sensitivity")
        Me.ToolTip1.SetToolTip(Me.Option14, "Microphone low sensitivity")

        Me.ToolTip1.SetToolTip(Me.Option15, "Low frequency noise decrease : On")
        Me.ToolTip1.SetToolTip(Me.Option16, "Low frequency noise decrease : Off")

        Me.ToolTip1.SetToolTip(Me.Option34, "Turning off sound detection")
        Me.ToolTip1.SetToolTip(Me.Option35, "Turning on sound detection")

        Me.ToolTip1.SetToolTip(Me.Option41, "Recording LED : Off")
        Me.ToolTip1.SetToolTip(Me.Option42, "Recording LED : Blink with 5 seconds interval")

        ' A 100 ms interval keeps the clock that Timer1_Tick writes into Label1 close to the real
        ' time.
        Me.Timer1.Interval = 100

        Dim pathfile_norleto_setting_ini, pathfile_norleto_setting_bak, pathfile_system_setting_ini, pathfile_system_setting_bak As String
        Dim filename_FromUsb As String = ""
        Dim myBUFF1, A1, A2, A3, A4, A5, A6, A7, A8, A9 As String
        Dim B2, B3, B4, B5, B6, B7, B8, B9 As String
        Dim C2, C3, C4, C5, C6, C7, C8, C9 As String
        Dim D2, D3, D4, D5 As String


        pathfile_norleto_setting_ini = "\norleto_setting.ini"
        pathfile_norleto_setting_bak = "\norleto_setting.bak"
        pathfile_system_setting_ini = "\system_setting.ini"
        pathfile_system_setting_bak = "\system_setting.bak"

        ' Files are looked for in this order at the root of the current drive: norleto .ini,
        ' norleto .bak, system .ini, system .bak. The Hidden flag lets Dir find the hidden
        ' backups. If none exists, the name stays empty and the open below fails.
        If Dir(pathfile_norleto_setting_ini, FileAttribute.Hidden) = "" Then
            If Dir(pathfile_norleto_setting_bak, FileAttribute.Hidden) = "" Then
                If Dir(pathfile_system_setting_ini, FileAttribute.Hidden) = "" Then
                    If Dir(pathfile_system_setting_bak, FileAttribute.Hidden) = "" Then
                    Else
                        filename_FromUsb = pathfile_system_setting_bak
                    End If
                Else
                    filename_FromUsb = pathfile_system_setting_ini
                End If
            Else
                filename_FromUsb = pathfile_norleto_setting_bak
            End If
        Else
            filename_FromUsb = pathfile_norleto_setting_ini
        End If

        ' File number 1 is fixed and is closed again before the form does anything else with
        ' files, so Button1_Click can reuse the same number.
        FileOpen(1, filename_FromUsb, OpenMode.Input)
        myBUFF1 = LineInput(1)

        ' Characters 33 to 47 hold the text shown in TextBox1; Button1_Click copies characters 32
        ' to 47 back unchanged, so this text survives a save.
        A1 = Mid(myBUFF1, 33, 15)

        ' Characters 3 to 16 (A2 to B6) act as flags that shape the form; Button1_Click preserves
        ' them by copying characters 1 to 17 unchanged.
        A2 = Mid(myBUFF1, 3, 1)
        A3 = Mid(myBUFF1, 4, 1)
        A4 = Mid(myBUFF1, 5, 1)
        A5 = Mid(myBUFF1, 6, 1)
        A6 = Mid(myBUFF1, 7, 1)
        A7 = Mid(myBUFF1, 8, 1)
        A8 = Mid(myBUFF1, 9, 1)
        A9 = Mid(myBUFF1, 10, 1)

        B2 = Mid(myBUFF1, 11, 1)
        B3 = Mid(myBUFF1, 12, 1)
        B4 = Mid(myBUFF1, 13, 1)
        B5 = Mid(myBUFF1, 14, 1)
        B6 = Mid(myBUFF1, 15, 1)
        B7 = Mid(myBUFF1, 16, 1)
        ' Character 17 is skipped; characters 18 to 31 (B8 to D5) are the 14-digit block that
        ' Button1_Click rebuilds as V1, so B8 is its first digit and D5 its last.
        B8 = Mid(myBUFF1, 18, 1)
        B9 = Mid(myBUFF1, 19, 1)

        C2 = Mid(myBUFF1, 20, 1)
        C3 = Mid(myBUFF1, 21, 1)
        C4 = Mid(myBUFF1, 22, 1)
        C5 = Mid(myBUFF1, 23, 1)
        C6 = Mid(myBUFF1, 24, 1)
        C7 = Mid(myBUFF1, 25, 1)
        C8 = Mid(myBUFF1, 26, 1)
        C9 = Mid(myBUFF1, 27, 1)

        D2 = Mid(myBUFF1, 28, 1)
        D3 = Mid(myBUFF1, 29, 1)
        D4 = Mid(myBUFF1, 30, 1)
        D5 = Mid(myBUFF1, 31, 1)

        FileClose(1)

        TextBox1.Text = A1


        ' Each one-character string is compared with the Case numbers as text, so a non-digit or
        ' an empty string from a short line reaches Case Else.
        Select Case A2

            ' A value of 0 hides the recording-mode frame and 1 leaves all five modes usable; 2 to
            ' 9 each disable a fixed subset, e.g. 4 disables Option3 to Option5 and leaves Option1
            ' and Option2.
            Case 0
                Frame1.Visible = False
            Case 1
            Case 2
                Option5.Enabled = False
            Case 3
                Option4.Enabled = False
                Option5.Enabled = False
            Case 4
                Option3.Enabled = False
                Option4.Enabled = False
                Option5.Enabled = False
            Case 5
                Option1.Enabled = False
            Case 6
                Option1.Enabled = False
                Option5.Enabled = False
            Case 7
                Option1.Enabled = False
                Option4.Enabled = False
                Option5.Enabled = False
            Case 8
                Option2.Enabled = False
                Option4.Enabled = False
                Option5.Enabled = False
            Case 9
                Option2.Enabled = False
            Case Else
                ' The End on the next line stops the whole application at once, so no later Select
                ' runs and the form never shows; every Select below ends this way.
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select


        ' A9, A3 and A5 are on/off flags: 0 hides Frame8, Frame2 or Frame4 respectively, and 1
        ' leaves it shown.
        Select Case A9
            Case 0
                Frame8.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        Select Case A3
            Case 0
                Frame2.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' A value of 2 disables Option14 and 3 disables Option13; Option12 stays usable in both
        ' cases.
        Select Case A4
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
        Select Case A5
            Case 0
                Frame4.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' A value of 0 disables the LED options and Frame11 and narrows Frame1 to 280, but Frame11
        ' stays visible.
        Select Case B6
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
        ' From here the stored digits choose which option starts checked, by position: B8 "2", for
        ' example, checks Option3, the third of Option1 to Option5.
        Select Case B8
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
        ' C7 is written back by Button1_Click as the eighth digit of V1, which lands on character
        ' 25.
        Select Case C7
            Case 0
                Option34.Checked = True
            Case 1
                Option35.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' B9 comes back from Button1_Click as the second digit of V1 (character 19), chosen from
        ' Option7 to Option11.
        Select Case B9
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
        ' C2 is the third digit of V1 (character 20), chosen from Option12 to Option14.
        Select Case C2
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

        ' C3 is the fourth digit of V1 (character 21), chosen from Option15 or Option16.
        Select Case C3
            Case 0
                Option15.Checked = True
            Case 1
                Option16.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        ' D4 is the thirteenth digit of V1 (character 30), chosen from Option41 or Option42.
        Select Case D4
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
    ''' Repeats the file search from Form3_Load, so it writes against whichever candidate exists at
    ''' click time. It rebuilds the stored line from the checked options, records it, and then
    ''' terminates the application.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim Path_ToUsb As String

        Dim pathfile_norleto_setting_ini, pathfile_norleto_setting_bak, pathfile_system_setting_ini, pathfile_system_setting_bak As String
        Dim filename_FromUsb As String = ""
        Dim myBUFF1, A1, A3a, A4a, A5a, A6a, A9a, A7a, A3b, A4b, A5b, A6b, A8b, A9b, A7b, A2, A8 As String
        Dim V1 As String

        pathfile_norleto_setting_ini = "\norleto_setting.ini"
        pathfile_norleto_setting_bak = "\norleto_setting.bak"
        pathfile_system_setting_ini = "\system_setting.ini"
        pathfile_system_setting_bak = "\system_setting.bak"

        If Dir(pathfile_norleto_setting_ini, FileAttribute.Hidden) = "" Then
            If Dir(pathfile_norleto_setting_bak, FileAttribute.Hidden) = "" Then
                If Dir(pathfile_system_setting_ini, FileAttribute.Hidden) = "" Then
                    If Dir(pathfile_system_setting_bak, FileAttribute.Hidden) = "" Then
                    Else
                        filename_FromUsb = pathfile_system_setting_bak
                    End If
                Else
                    filename_FromUsb = pathfile_system_setting_ini
                End If
            Else
                filename_FromUsb = pathfile_norleto_setting_bak
            End If
        Else
            filename_FromUsb = pathfile_norleto_setting_ini
        End If

        FileOpen(1, filename_FromUsb, OpenMode.Input)
        myBUFF1 = LineInput(1)

        ' Only characters 18 to 31 are replaced by V1; characters 1 to 17 and 32 to 47 are copied
        ' unchanged, giving a 47-character line when the original is at least that long.
        A1 = Mid(myBUFF1, 1, 17)
        A9a = Mid(myBUFF1, 32, 16)
        FileClose(1)

        ' Each frame maps to one digit: the zero-based position of its checked option, "9" if none
        ' is checked, or "0" when the frame is hidden. E.g. Option3 checked in a visible Frame1
        ' gives "2", which Form3_Load maps back to Option3 through B8.
        If Frame1.Visible Then
            If Option1.Checked Then
                A2 = "0"
            ElseIf Option2.Checked Then
                A2 = "1"
            ElseIf Option3.Checked Then
                A2 = "2"
            ElseIf Option4.Checked Then
                A2 = "3"
            ElseIf Option5.Checked Then
                A2 = "4"
            Else
                A2 = "9"
            End If
        Else
            A2 = "0"
        End If

        If Frame8.Visible Then
            If Option34.Checked Then
                A7a = "0"
            ElseIf Option35.Checked Then
                A7a = "1"
            Else
                A7a = "9"
            End If
        Else
            A7a = "0"
        End If

        If Frame2.Visible Then
            If Option7.Checked Then
                A3a = "0"
            ElseIf Option8.Checked Then
                A3a = "1"
            ElseIf Option9.Checked Then
                A3a = "2"
            ElseIf Option10.Checked Then
                A3a = "3"
            ElseIf Option11.Checked Then
                A3a = "4"
            Else
                A3a = "9"
            End If
        Else
            A3a = "0"
        End If

        If Frame3.Visible Then
            If Option12.Checked Then
                A4a = "0"
            ElseIf Option13.Checked Then
                A4a = "1"
            ElseIf Option14.Checked Then
                A4a = "2"
            Else
                A4a = "9"
            End If
        Else
            A4a = "0"
        End If

        If Frame4.Visible Then
            If Option15.Checked Then
                A5a = "0"
            ElseIf Option16.Checked Then
                A5a = "1"
            Else
                A5a = "9"
            End If
        Else
            A5a = "0"
        End If


        ' Frame11 is tested by Visible, and Form3_Load only disables it, so this branch still
        ' reads Option41 and Option42 after B6 was 0.
        If Frame11.Visible Then
            If Option41.Checked Then
                A6a = "0"
            ElseIf Option42.Checked Then
                A6a = "1"
            Else
                A6a = "9"
            End If
        Else
            A6a = "0"
        End If


        ' These eight digits are always "0", so characters 22 to 24, 26 to 29 and 31 of the stored
        ' line are set to zero on every save.
        A3b = "0"
        A4b = "0"
        A5b = "0"
        A8b = "0"

        A9b = "0"
        A6b = "0"
        A7b = "0"
        A8 = "0"

        ' The order fixes the positions that Form3_Load reads: Option1-5, Option7-11, Option12-14,
        ' Option15/16, three zeros, Option34/35, four zeros, Option41/42, zero.
        V1 = A2 & A3a & A4a & A5a & A3b & A4b & A5b & A7a & A8b & A9b & A6b & A7b & A6a & A8

        Path_ToUsb = "\date_time.cfg"
        Dim Num As Integer
        Num = FreeFile()

        FileOpen(1, Path_ToUsb, OpenMode.Output)

        ' The line is the local time as space-separated fields, the letter E, then V1; Print adds
        ' no line terminator, so the file holds just this text.
        Print(Num, Format(Now, "yyyy MM dd HH mm ss") & "E" & V1)

        FileClose(1)

        ' From an .ini source, the new line goes to its .bak and the .ini is deleted; from a .bak
        ' source, the .bak is overwritten in place. Either way the next Form3_Load, which prefers
        ' the .ini, finds the updated .bak.
        Select Case filename_FromUsb
            Case pathfile_norleto_setting_ini
                ' A new .bak is written and then hidden; an existing one has Hidden cleared first
                ' and set again after the write, so the backup stays hidden.
                If Dir(pathfile_norleto_setting_bak, FileAttribute.Hidden) = "" Then
                    FileOpen(1, pathfile_norleto_setting_bak, OpenMode.Output)
                    Print(Num, A1 & V1 & A9a)
                    FileClose(1)
                    SetAttr(pathfile_norleto_setting_bak, vbHidden)
                Else
                    SetAttr(pathfile_norleto_setting_bak, vbNormal)
                    FileOpen(1, pathfile_norleto_setting_bak, OpenMode.Output)
                    Print(Num, A1 & V1 & A9a)
                    FileClose(1)
                    SetAttr(pathfile_norleto_setting_bak, vbHidden)
                End If
                ' The .ini is deleted only after the .bak write above has completed, so an
                ' exception during that write leaves the .ini in place for the next load.
                If Dir(pathfile_norleto_setting_ini, FileAttribute.Hidden) <> "" Then
                    SetAttr(pathfile_norleto_setting_ini, vbNormal)
                    Kill(pathfile_norleto_setting_ini)
                End If
            Case pathfile_norleto_setting_bak
                SetAttr(pathfile_norleto_setting_bak, vbNormal)
                FileOpen(1, pathfile_norleto_setting_bak, OpenMode.Output)
                Print(Num, A1 & V1 & A9a)
                FileClose(1)
                SetAttr(pathfile_norleto_setting_bak, vbHidden)
            Case pathfile_system_setting_ini
                If Dir(pathfile_system_setting_bak, FileAttribute.Hidden) = "" Then
                    FileOpen(1, pathfile_system_setting_bak, OpenMode.Output)
                    Print(Num, A1 & V1 & A9a)
                    FileClose(1)
                    SetAttr(pathfile_system_setting_bak, vbHidden)
                Else
                    SetAttr(pathfile_system_setting_bak, vbNormal)
                    FileOpen(1, pathfile_system_setting_bak, OpenMode.Output)
                    Print(Num, A1 & V1 & A9a)
                    FileClose(1)
                    SetAttr(pathfile_system_setting_bak, vbHidden)
                End If

                If Dir(pathfile_system_setting_ini, FileAttribute.Hidden) <> "" Then
                    SetAttr(pathfile_system_setting_ini, vbNormal)
                    Kill(pathfile_system_setting_ini)
                End If
            Case pathfile_system_setting_bak
                SetAttr(pathfile_system_setting_bak, vbNormal)
                FileOpen(1, pathfile_system_setting_bak, OpenMode.Output)
                Print(Num, A1 & V1 & A9a)
                FileClose(1)
                SetAttr(pathfile_system_setting_bak, vbHidden)
            ' Reached only when filename_FromUsb matches none of the four names; End closes the
            ' application, as the End after this Select does on every other path.
            Case Else
                End
        End Select
        End

    End Sub

    ''' <summary>
    ''' Writes the current local time into Label1 on each tick, at the 100 ms interval set in
    ''' Form3_Load.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = Format(Now, "yyyy/MM/dd HH:mm:ss")
    End Sub
End Class
