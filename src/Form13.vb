''' <summary>
''' Lets the user view and change a device settings record kept as a single fixed-width text line.
''' On load it finds the first existing settings file and reads one line from it. It shows the text
''' at positions 33–47 as a version, and it uses single characters of that line to hide, disable or
''' check the option buttons. Any unexpected character shows an error and ends the program. The
''' button handler reads the same file again, builds a 14-character code from the checked options,
''' writes it with a timestamp to date_time.cfg and into the hidden backup settings file, then ends
''' the program.
''' </summary>
Public Class Form13

    Private Sub Form13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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


        ' Timer1_Tick refreshes Label1 every 100 ms while the timer runs.
        Timer1.Interval = 100
        Dim Data As String

        Dim pathname1 As String = "\norleto_setting.ini"
        Dim pathname2 As String = "\norleto_setting.bak"
        Dim pathname3 As String = "\system_setting.ini"
        Dim pathname4 As String = "\system_setting.bak"


        Dim PathName As String = ""

        ' The lookup order is norleto ini, norleto bak, system ini, system bak. Dir with Hidden
        ' also matches normal files, so hidden backups are found too. If none exists, PathName
        ' stays empty.
        If Dir(pathname1, FileAttribute.Hidden) = "" Then

            If Dir(pathname2, FileAttribute.Hidden) = "" Then

                If Dir(pathname3, FileAttribute.Hidden) = "" Then

                    If Dir(pathname4, FileAttribute.Hidden) = "" Then
                    Else
                        PathName = pathname4
                    End If

                Else
                    PathName = pathname3
                End If

            Else
                PathName = pathname2
            End If

        Else
            PathName = pathname1
        End If

        ' Only the first line of the chosen file is read; channel 1 stays open until FileClose,
        ' after all the fields have been sliced out.
        FileOpen(1, PathName, OpenMode.Input)
        Data = LineInput(1)


        ' Mid is 1-based and returns a shorter or empty string when the line is too short, so a
        ' truncated line gives empty fields, which the Select Case blocks below reject as file
        ' errors.
        Dim VersionText As String = Mid(Data, 33, 15)
        Dim RECORD_MODE As String = Mid(Data, 3, 1)
        Dim RECORD_SubMode As String = Mid(Data, 4, 1)
        Dim RECORD_LIMIT As String = Mid(Data, 5, 1)
        Dim OVERWRITE_LIMIT As String = Mid(Data, 6, 1)
        Dim NO_LIMIT As String = Mid(Data, 7, 1)
        Dim AUTO_GAIN As String = Mid(Data, 8, 1)
        Dim TEST As String = Mid(Data, 9, 1)
        Dim BATTERY_TYPE As String = Mid(Data, 10, 1)
        Dim LOW_CUT1 As String = Mid(Data, 11, 1)
        Dim LOW_CUT2 As String = Mid(Data, 12, 1)
        Dim LOW_Filter As String = Mid(Data, 13, 1)
        Dim LOW_Setting As String = Mid(Data, 14, 1)
        Dim LedMode As String = Mid(Data, 15, 1)
        Dim UseThreshold As String = Mid(Data, 16, 1)
        Dim ThresholdVolume As String = Mid(Data, 18, 1)
        Dim ThresholdVOSVolume As String = Mid(Data, 19, 1)
        Dim BandPass As String = Mid(Data, 20, 1)
        Dim Amplifier As String = Mid(Data, 21, 1)
        Dim FileSplit As String = Mid(Data, 22, 1)
        Dim DbBase As String = Mid(Data, 23, 1)
        Dim HPF2 As String = Mid(Data, 24, 1)
        Dim TEMPT1 As String = Mid(Data, 25, 1)
        Dim TEMPT2 As String = Mid(Data, 26, 1)
        Dim TEMPT3 As String = Mid(Data, 27, 1)
        Dim TEMPT4 As String = Mid(Data, 28, 1)
        Dim TEMPT5 As String = Mid(Data, 29, 1)
        Dim RECLED As String = Mid(Data, 30, 1)
        Dim CHECKSUM As String = Mid(Data, 31, 1)


        FileClose(1)

        TextBox1.Text = VersionText

        ' RECORD_MODE decides which of Option1–Option5 are offered: 0 hides the whole frame, 1
        ' shows all five, 2–7 hide some, and 8–9 leave them visible but disable some. Any other
        ' character, including an empty one, shows a message, and End then stops the whole
        ' application at once.
        Select Case RECORD_MODE
            Case "0"
                Frame1.Visible = False
            Case "1"
            Case "2"
                Option5.Visible = False
            Case "3"
                Option4.Visible = False
                Option5.Visible = False
            Case "4"
                Option3.Visible = False
                Option4.Visible = False
                Option5.Visible = False
            Case "5"
                Option1.Visible = False
            Case "6"
                Option1.Visible = False
                Option5.Visible = False
            Case "7"
                Option1.Visible = False
                Option4.Visible = False
                Option5.Visible = False
            Case "8"
                Option2.Enabled = False
                Option4.Enabled = False
                Option5.Enabled = False
            Case "9"
                Option2.Enabled = False
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' SubMode is only validated: 0 and 1 are accepted and change nothing on screen.
        Select Case RECORD_SubMode
            Case "0"
            Case "1"
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' With LedMode 0 the LED choices are disabled and Frame1 is narrowed to 280. Frame11 stays
        ' visible, so Button1_Click still reads Option41 and Option42 from it.
        Select Case LedMode
            Case "0"
                Option41.Enabled = False
                Option42.Enabled = False
                Frame11.Enabled = False
                Frame1.Width = 280
            Case "1"
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' The checked recording button comes from ThresholdVolume (position 18), not from
        ' RECORD_MODE; for example, a 2 there checks Option3. A hidden or disabled button can
        ' still be checked this way.
        Select Case ThresholdVolume
            Case "0"
                Option1.Checked = True
            Case "1"
                Option2.Checked = True
            Case "2"
                Option3.Checked = True
            Case "3"
                Option4.Checked = True
            Case "4"
                Option5.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Position 19 selects the sound-response button; for example, 2 checks Option9, the normal
        ' setting.
        Select Case ThresholdVOSVolume
            Case "0"
                Option7.Checked = True
            Case "1"
                Option8.Checked = True
            Case "2"
                Option9.Checked = True
            Case "3"
                Option10.Checked = True
            Case "4"
                Option11.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Position 30 picks the LED choice: 0 for off, 1 for blinking.
        Select Case RECLED
            Case "0"
                Option41.Checked = True
            Case "1"
                Option42.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the settings line from the current option choices and saves it. The file is located
    ''' with the same four-step search as on load, so the source record and the file written depend
    ''' on which files exist at click time.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim Data As String

        Dim pathname1 As String = "\norleto_setting.ini"
        Dim pathname2 As String = "\norleto_setting.bak"
        Dim pathname3 As String = "\system_setting.ini"
        Dim pathname4 As String = "\system_setting.bak"


        Dim PathName As String = ""

        If Dir(pathname1, FileAttribute.Hidden) = "" Then

            If Dir(pathname2, FileAttribute.Hidden) = "" Then

                If Dir(pathname3, FileAttribute.Hidden) = "" Then

                    If Dir(pathname4, FileAttribute.Hidden) = "" Then
                    Else
                        PathName = pathname4
                    End If

                Else
                    PathName = pathname3
                End If

            Else
                PathName = pathname2
            End If

        Else
            PathName = pathname1
        End If

        FileOpen(1, PathName, OpenMode.Input)
        Data = LineInput(1)

        Dim RECORD_MODE As String
        Dim AUTO_GAIN As String
        Dim TEST As String
        Dim LedMode As String
        Dim UseThreshold As String
        Dim ThresholdVolume As String
        Dim ThresholdVOSVolume As String
        Dim BandPass As String
        Dim Amplifier As String
        Dim FileSplit As String
        Dim DbBase As String
        Dim HPF2 As String
        Dim RECLED As String
        Dim CHECKSUM As String
        Dim AllData As String

        ' The first 17 characters and up to 16 characters from position 32 onward are kept
        ' unchanged. The new 14-character block replaces positions 18–31, so the rewritten line
        ' keeps its length when the source line had at least 47 characters.
        Dim SettingHead As String = Mid(Data, 1, 17)
        Dim CurrentSetting As String = Mid(Data, 32, 16)

        FileClose(1)

        ' When Frame1 is hidden (RECORD_MODE 0 on load), the code is 0; when no button in a
        ' visible frame is checked, it is 9. Option1 to Option5 map to 0 to 4 in order.
        If Frame1.Visible = True Then
            If Option1.Checked = True Then
                RECORD_MODE = "0"
            ElseIf Option2.Checked = True Then
                RECORD_MODE = "1"
            ElseIf Option3.Checked = True Then
                RECORD_MODE = "2"
            ElseIf Option4.Checked = True Then
                RECORD_MODE = "3"
            ElseIf Option5.Checked = True Then
                RECORD_MODE = "4"
            Else
                RECORD_MODE = "9"
            End If
        Else
            RECORD_MODE = "0"
        End If

        ' Same scheme for the sound-response buttons: Option7 to Option11 give 0 to 4, an empty
        ' selection gives 9, and a hidden frame gives 0.
        If Frame2.Visible = True Then
            If Option7.Checked = True Then
                AUTO_GAIN = "0"
            ElseIf Option8.Checked = True Then
                AUTO_GAIN = "1"
            ElseIf Option9.Checked = True Then
                AUTO_GAIN = "2"
            ElseIf Option10.Checked = True Then
                AUTO_GAIN = "3"
            ElseIf Option11.Checked = True Then
                AUTO_GAIN = "4"
            Else
                AUTO_GAIN = "9"
            End If
        Else
            AUTO_GAIN = "0"
        End If

        ' Frame11 is tested for visibility, not enablement, so the LED choice is still read after
        ' LedMode 0 disabled it.
        If Frame11.Visible = True Then
            If Option41.Checked = True Then
                RECLED = "0"
            ElseIf Option42.Checked = True Then
                RECLED = "1"
            Else
                RECLED = "9"
            End If
        Else
            RECLED = "0"
        End If

        ' Each remaining field is written as 0, whatever the file held before.
        TEST = "0"
        LedMode = "0"
        UseThreshold = "0"
        ThresholdVolume = "0"
        ThresholdVOSVolume = "0"
        BandPass = "0"
        Amplifier = "0"
        FileSplit = "0"
        DbBase = "0"
        HPF2 = "0"
        CHECKSUM = "0"

        ' The field order fixes each character's position; for example, Option3, Option9 and
        ' Option42 give RECORD_MODE 2, AUTO_GAIN 2 and RECLED 1, which makes 22000000000010.
        AllData = RECORD_MODE & AUTO_GAIN & TEST & LedMode & UseThreshold & ThresholdVolume & ThresholdVOSVolume & BandPass & Amplifier & FileSplit & DbBase & HPF2 & RECLED & CHECKSUM

        Dim cfgPathName As String
        cfgPathName = "\date_time.cfg"

        Dim Fnum As Integer
        Fnum = FreeFile()
        FileOpen(1, cfgPathName, OpenMode.Output)

        ' The cfg line is a 19-character timestamp with spaces between its parts, then the letter
        ' E, then the same 14-character code. Output mode replaces any previous content.
        Print(Fnum, Format(Now, "yyyy MM dd HH mm ss") & "E" & AllData)

        FileClose(1)

        ' When a settings file was found, the record ends up in the hidden .bak of the family it
        ' was read from. An .ini source is copied to its .bak and then deleted, and a .bak source
        ' is overwritten in place.
        Select Case PathName


            Case pathname1

                ' Dir with Hidden finds the backup whether or not it is hidden. A new backup is
                ' written and then marked hidden. An existing one has its attribute set to Normal
                ' before it is rewritten and is set Hidden again afterward.
                If Dir(pathname2, FileAttribute.Hidden) = "" Then

                    FileOpen(1, pathname2, OpenMode.Output)

                    Print(Fnum, SettingHead & AllData & CurrentSetting)
                    FileClose(1)

                    SetAttr(pathname2, FileAttribute.Hidden)
                Else
                    SetAttr(pathname2, FileAttribute.Normal)

                    FileOpen(1, pathname2, OpenMode.Output)

                    Print(Fnum, SettingHead & AllData & CurrentSetting)
                    FileClose(1)

                    SetAttr(pathname2, FileAttribute.Hidden)

                End If


                ' Deleting the .ini makes the next search fall through to the .bak just written.
                ' Its attributes are cleared first so a read-only flag cannot block Kill.
                If Dir(pathname1, FileAttribute.Hidden) = "" Then

                Else
                    SetAttr(pathname1, FileAttribute.Normal)
                    Kill(pathname1)

                End If

            ' The backup was itself the source, so it is rewritten in place with the new middle
            ' block and hidden again.
            Case pathname2

                SetAttr(pathname2, FileAttribute.Normal)

                FileOpen(1, pathname2, OpenMode.Output)

                Print(Fnum, SettingHead & AllData & CurrentSetting)
                FileClose(1)

                SetAttr(pathname2, FileAttribute.Hidden)


            ' Same sequence as the norleto branch, applied to the system file pair: write the
            ' hidden .bak, then delete the .ini.
            Case pathname3

                If Dir(pathname4, FileAttribute.Hidden) = "" Then

                    FileOpen(1, pathname4, OpenMode.Output)

                    Print(Fnum, SettingHead & AllData & CurrentSetting)
                    FileClose(1)

                    SetAttr(pathname4, FileAttribute.Hidden)

                Else

                    SetAttr(pathname4, FileAttribute.Normal)

                    FileOpen(1, pathname4, OpenMode.Output)

                    Print(Fnum, SettingHead & AllData & CurrentSetting)
                    FileClose(1)

                    SetAttr(pathname4, FileAttribute.Hidden)

                End If


                If Dir(pathname3, FileAttribute.Hidden) = "" Then

                Else

                    SetAttr(pathname3, FileAttribute.Normal)
                    Kill(pathname3)

                End If

            Case pathname4

                SetAttr(pathname4, FileAttribute.Normal)

                FileOpen(1, pathname4, OpenMode.Output)

                Print(Fnum, SettingHead & AllData & CurrentSetting)
                FileClose(1)

                SetAttr(pathname4, FileAttribute.Hidden)

            Case Else
                End
        End Select

        End

    End Sub

    ''' <summary>
    ''' Shows the local date and time as yyyy/MM/dd HH:mm:ss on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label1.Text = Format(Now, "yyyy/MM/dd HH:mm:ss")
    End Sub

End Class
