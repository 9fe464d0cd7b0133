''' <summary>
''' Loads one fixed-layout settings line from the first of four settings files found at the drive
''' root, fills the combo boxes with their options and selects the stored value in each. Capability
''' flags from the same line then hide combos and labels, prune options or relabel Label8, so that
''' later code has to check visibility. Button1_Click reads back each visible combo's text, writes
''' the codes to a timestamped date_time.cfg and to the hidden .bak settings file, then ends the
''' program. Timer1_Tick keeps a clock label current, and Form15_MouseMove sets each combo's tooltip
''' from its text and from Label8's text.
''' </summary>
Public Class Form15

    Private Sub Form15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iniset1 As String, iniset2 As String, iniset3 As String, iniset4 As String, inisetfinal As String
        Dim cfgdata1 As String, cfgdata2 As String, cfgdata3 As String, cfgdata4 As String, cfgdata5 As String, cfgdata6 As String, cfgdata7 As String, cfgdata8 As String, cfgdata9 As String
        Dim cfgdata10 As String, cfgdata11 As String, cfgdata12 As String, cfgdata13 As String, cfgdata14 As String
        Dim cfgdata15 As String, cfgdata16 As String, cfgdata17 As String
        Dim cfgdata18 As String, cfgdata19 As String, cfgdata20 As String, cfgdata21 As String, cfgdata22 As String, cfgdata23 As String
        Dim cfgdata24 As String, cfgdata25 As String, cfgdata26 As String, cfgdata27 As String, cfgdata28 As String
        Dim ver As String
        ' Holds the first line of the settings file. Every field below is cut from it by fixed
        ' character position, so the line carries no separators.
        Dim ipDataList3 As String
        ' Closes Form1 as this form starts loading. From here on, this form's handlers drive the
        ' rest of the run.
        Form1.Close()
        ' Timer1_Tick redraws the clock label on each tick, so a 100 ms interval keeps the seconds
        ' display within a tenth of a second of the system clock.
        Timer1.Interval = 100

        ' Button1_Click repeats these four names, and the two lists must stay identical. Saving
        ' writes to the companion of whichever file this search picks.
        iniset1 = "\norleto_setting.ini"
        iniset2 = "\norleto_setting.bak"
        iniset3 = "\system_setting.ini"
        iniset4 = "\system_setting.bak"
        ' This stays empty when none of the four files exists.
        inisetfinal = ""

        ' Search order: norleto_setting.ini, then its .bak, then system_setting.ini, then its
        ' .bak. Dir with vbHidden also matches hidden files, which is how the .bak files are
        ' stored. The leading backslash puts every file at the root of the current drive.
        If Dir(iniset1, vbHidden) = "" Then
            If Dir(iniset2, vbHidden) = "" Then
                If Dir(iniset3, vbHidden) = "" Then
                    If Dir(iniset4, vbHidden) = "" Then
                    Else
                        inisetfinal = iniset4
                    End If
                Else
                    inisetfinal = iniset3
                End If
            Else
                inisetfinal = iniset2
            End If
        Else
            inisetfinal = iniset1

        End If

        ' Only the first line is read. File number 1 is hard-coded here and in Button1_Click, so
        ' each open is closed before the next one.
        FileOpen(1, inisetfinal, OpenMode.Input)
        ipDataList3 = LineInput(1)

        ' Mid is 1-based. ver takes characters 33 to 47, cfgdata1 to cfgdata14 take characters 3
        ' to 16, and cfgdata15 to cfgdata28 take characters 18 to 31. Characters 1, 2, 17 and 32
        ' are not read. When the line is shorter than a position, Mid returns an empty string, and
        ' the Select blocks below then treat that field as invalid.
        ver = Mid(ipDataList3, 33, 15)
        ' cfgdata1 to cfgdata14 are capability flags. They control which combos are shown and
        ' which options each one offers, and Button1_Click writes them back unchanged inside head.
        cfgdata1 = Mid(ipDataList3, 3, 1)
        cfgdata2 = Mid(ipDataList3, 4, 1)
        cfgdata3 = Mid(ipDataList3, 5, 1)
        cfgdata4 = Mid(ipDataList3, 6, 1)
        cfgdata5 = Mid(ipDataList3, 7, 1)
        cfgdata6 = Mid(ipDataList3, 8, 1)
        cfgdata7 = Mid(ipDataList3, 9, 1)
        cfgdata8 = Mid(ipDataList3, 10, 1)
        cfgdata9 = Mid(ipDataList3, 11, 1)
        cfgdata10 = Mid(ipDataList3, 12, 1)
        cfgdata11 = Mid(ipDataList3, 13, 1)
        cfgdata12 = Mid(ipDataList3, 14, 1)
        cfgdata13 = Mid(ipDataList3, 15, 1)
        cfgdata14 = Mid(ipDataList3, 16, 1)
        ' cfgdata15 to cfgdata28 are one-digit value codes, each an index into the matching
        ' combo's item list, with Combo6 as the one exception handled below.
        cfgdata15 = Mid(ipDataList3, 18, 1)
        cfgdata16 = Mid(ipDataList3, 19, 1)
        cfgdata17 = Mid(ipDataList3, 20, 1)
        cfgdata18 = Mid(ipDataList3, 21, 1)
        cfgdata19 = Mid(ipDataList3, 22, 1)
        cfgdata20 = Mid(ipDataList3, 23, 1)
        cfgdata21 = Mid(ipDataList3, 24, 1)
        cfgdata22 = Mid(ipDataList3, 25, 1)
        cfgdata23 = Mid(ipDataList3, 26, 1)
        cfgdata24 = Mid(ipDataList3, 27, 1)
        cfgdata25 = Mid(ipDataList3, 28, 1)
        cfgdata26 = Mid(ipDataList3, 29, 1)
        cfgdata27 = Mid(ipDataList3, 30, 1)
        cfgdata28 = Mid(ipDataList3, 31, 1)
        FileClose(1)

        ' TextBox1 shows the 15-character field read from characters 33 to 47.
        TextBox1.Text = ver

        ' The insert order fixes each item's index, which the code digits below rely on. The two
        ' leading spaces in every item text are part of the value and must match exactly the
        ' strings compared in Button1_Click and Form15_MouseMove.
        Combo10.Items.Insert(0, "  Korean")
        Combo10.Items.Insert(1, "  English")
        Combo10.Items.Insert(2, "  Japanese")

        ' Indexes 0 to 4 correspond to codes "0" to "4" in character 18 of the line.
        Combo1.Items.Insert(0, "  PCM")
        Combo1.Items.Insert(1, "  XHQ")
        Combo1.Items.Insert(2, "  HQ")
        Combo1.Items.Insert(3, "  SP")
        Combo1.Items.Insert(4, "  LP")

        Combo8.Items.Insert(0, "  VOS Off")
        Combo8.Items.Insert(1, "  VOS On")

        ' Combo2 lists its options from highest sensitivity to lowest, so code "0" selects +2 and
        ' code "4" selects -2.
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


        ' Item order is Off, 1, Folder, All. The file codes for 1 and Folder are swapped relative
        ' to these indexes, as shown in the cfgdata20 block.
        Combo6.Items.Insert(0, "  Off")
        Combo6.Items.Insert(1, "  1")
        Combo6.Items.Insert(2, "  Folder")
        Combo6.Items.Insert(3, "  All")

        ' Index 0 reads "On" and the rest are durations from longest to shortest. Capability flag
        ' cfgdata5 = "2" removes the last one, index 4.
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

        ' Value selection happens before the capability pruning below, so every index used here
        ' still exists. Any code outside a combo's range shows a message and then End terminates
        ' the whole program at once, leaving the settings file unchanged. The message names
        ' norleto_setting.ini even when one of the other three files was read.
        Select Case (cfgdata24)
            Case "0"
                ' Example: character 27 of the line is "1", so cfgdata24 = "1" and Combo10 shows "
                ' English". Button1_Click writes lang back into that same position.
                Combo10.Text = Combo10.Items(0)
            Case "1"
                Combo10.Text = Combo10.Items(1)
            Case "2"
                Combo10.Text = Combo10.Items(2)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Character 18 selects the Combo1 option. Example: "3" selects index 3, "  SP".
        Select Case (cfgdata15)
            Case "0"
                Combo1.Text = Combo1.Items(0)
            Case "1"
                Combo1.Text = Combo1.Items(1)
            Case "2"
                Combo1.Text = Combo1.Items(2)
            Case "3"
                Combo1.Text = Combo1.Items(3)
            Case "4"
                Combo1.Text = Combo1.Items(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Only "0" and "1" are accepted for Combo8, a two-item list.
        Select Case (cfgdata22)
            Case "0"
                Combo8.Text = Combo8.Items(0)
            Case "1"
                Combo8.Text = Combo8.Items(1)

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case (cfgdata16)
            Case "0"
                Combo2.Text = Combo2.Items(0)
            Case "1"
                Combo2.Text = Combo2.Items(1)
            Case "2"
                Combo2.Text = Combo2.Items(2)
            Case "3"
                Combo2.Text = Combo2.Items(3)
            Case "4"
                Combo2.Text = Combo2.Items(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case (cfgdata17)
            Case "0"
                Combo3.Text = Combo3.Items(0)
            Case "1"
                Combo3.Text = Combo3.Items(1)
            Case "2"
                Combo3.Text = Combo3.Items(2)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case (cfgdata18)
            Case "0"
                Combo4.Text = Combo4.Items(0)
            Case "1"
                Combo4.Text = Combo4.Items(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case (cfgdata21)
            Case "0"
                Combo7.Text = Combo7.Items(0)
            Case "1"
                Combo7.Text = Combo7.Items(1)
            Case "2"
                Combo7.Text = Combo7.Items(2)
            Case "3"
                Combo7.Text = Combo7.Items(3)
            Case "4"
                Combo7.Text = Combo7.Items(4)
            Case "5"
                Combo7.Text = Combo7.Items(5)
            Case "6"
                Combo7.Text = Combo7.Items(6)
            Case "7"
                Combo7.Text = Combo7.Items(7)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Codes and indexes differ here. Code "1" selects index 2 ("  Folder") and code "2"
        ' selects index 1 ("  1"). Button1_Click applies the inverse mapping, so a setting read
        ' and saved without change keeps its digit.
        Select Case (cfgdata20)
            Case "0"
                Combo6.Text = Combo6.Items(0)
            Case "1"
                Combo6.Text = Combo6.Items(2)
            Case "2"
                Combo6.Text = Combo6.Items(1)
            Case "3"
                Combo6.Text = Combo6.Items(3)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case (cfgdata19)
            Case "0"
                Combo5.Text = Combo5.Items(0)
            Case "1"
                Combo5.Text = Combo5.Items(1)
            Case "2"
                Combo5.Text = Combo5.Items(2)
            Case "3"
                Combo5.Text = Combo5.Items(3)
            Case "4"
                Combo5.Text = Combo5.Items(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Character 28 selects the Combo11 option, indexes 0 to 4 from 60 minutes down to 1
        ' minute.
        Select Case (cfgdata25)
            Case "0"
                Combo11.Text = Combo11.Items(0)
            Case "1"
                Combo11.Text = Combo11.Items(1)
            Case "2"
                Combo11.Text = Combo11.Items(2)
            Case "3"
                Combo11.Text = Combo11.Items(3)
            Case "4"
                Combo11.Text = Combo11.Items(4)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Combo12 and Combo13 each accept only "0" or "1".
        Select Case (cfgdata26)
            Case "0"
                Combo12.Text = Combo12.Items(0)
            Case "1"
                Combo12.Text = Combo12.Items(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select
        Select Case (cfgdata27)
            Case "0"
                Combo13.Text = Combo13.Items(0)
            Case "1"
                Combo13.Text = Combo13.Items(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' From here the capability flags apply. "0" hides a combo together with its label, "1"
        ' keeps it unchanged, and for this flag any other value ends the program with no message.
        ' Hiding matters when saving, because Button1_Click writes "0" for every hidden combo
        ' whatever it displays.
        Select Case (cfgdata10)
            Case "0"
                Combo10.Visible = False
                Label14.Visible = False
            Case "1"
            Case Else
                End
        End Select
        ' Higher indexes are always removed before lower ones so that each remaining index still
        ' points at the intended item. Removing index 3 before index 4 would shift LP down to 3
        ' and leave no item at index 4.
        Select Case (cfgdata1)
            Case "0"
                Combo1.Items.Clear()
                Combo1.Visible = False
                Label5.Visible = False
            Case "1"

            Case "2"
                ' Code "2" leaves PCM, XHQ, HQ and SP.
                Combo1.Items.RemoveAt(4)

            Case "3"
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(3)

            Case "4"
                ' Code "4" leaves only PCM and XHQ.
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(3)
                Combo1.Items.RemoveAt(2)

            Case "5"
                ' Code "5" leaves XHQ, HQ, SP and LP.
                Combo1.Items.RemoveAt(0)

            Case "6"
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(0)

            Case "7"
                ' Code "7" removes LP, then SP, then PCM, leaving XHQ and HQ.
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(3)
                Combo1.Items.RemoveAt(0)

            Case "8"
                ' Code "8" removes indexes 4, 3 and 1 in that order, leaving PCM and HQ.
                Combo1.Items.RemoveAt(4)
                Combo1.Items.RemoveAt(3)
                Combo1.Items.RemoveAt(1)

            Case "9"
                ' Code "9" removes only XHQ, leaving PCM, HQ, SP and LP.
                Combo1.Items.RemoveAt(1)

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' As with cfgdata10, an unexpected value here ends the program silently instead of showing
        ' the file error.
        Select Case (cfgdata8)
            Case "0"
                Combo8.Visible = False
                Label12.Visible = False
            Case "1"
            Case Else
                End
        End Select

        Select Case (cfgdata2)
            Case "0"
                Combo2.Visible = False
                Label6.Visible = False
            Case "1"
            Case Else
                End
        End Select

        ' "2" removes Low (index 2) and "3" removes Normal (index 1). Each case makes a single
        ' removal, so no ordering concern arises.
        Select Case (cfgdata3)
            Case "0"
                Combo3.Visible = False
                Label7.Visible = False
            Case "1"
            Case "2"
                Combo3.Items.RemoveAt(2)
            Case "3"
                Combo3.Items.RemoveAt(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select


        ' Code "2" keeps Combo4 but relabels Label8 and moves it. Form15_MouseMove compares
        ' Label8's text to choose which tooltip wording to use for Combo4, so that text and the
        ' one compared there must match character for character.
        Select Case (cfgdata4)
            Case "0"
                Combo4.Visible = False
                Label8.Visible = False
            Case "1"

            Case "2"
                Label8.Text = "ALC(Auto Level Contol)"
                Label8.Left = 265
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case (cfgdata7)
            Case "0"
                Combo7.Visible = False
                Label11.Visible = False
            Case "1"
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Indexes follow the insert order Off, 1, Folder, All. "2" removes All, "3" removes
        ' Folder, "4" removes All and then Folder to leave Off and 1, and "5" removes the
        ' single-file option "1".
        Select Case (cfgdata6)
            Case "0"
                Combo6.Visible = False
                Label10.Visible = False
            Case "1"

            Case "2"
                Combo6.Items.RemoveAt(3)
            Case "3"
                Combo6.Items.RemoveAt(2)
            Case "4"
                Combo6.Items.RemoveAt(3)
                Combo6.Items.RemoveAt(2)
            Case "5"
                Combo6.Items.RemoveAt(1)
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' "2" removes index 4, the shortest duration, leaving On and three durations.
        Select Case (cfgdata5)
            Case "0"
                Combo5.Visible = False
                Label9.Visible = False
            Case "1"

            Case "2"
                Combo5.Items.RemoveAt(4)

            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Flags cfgdata11, cfgdata12 and cfgdata13 control the power-off, microphone and LED rows.
        ' Any value other than "0" or "1" ends the program without a message.
        Select Case (cfgdata11)
            Case "0"
                Combo11.Visible = False
                Label15.Visible = False
            Case "1"
            Case Else
                End
        End Select

        Select Case (cfgdata12)
            Case "0"
                Combo12.Visible = False
                Label13.Visible = False
            Case "1"
            Case Else
                End
        End Select

        Select Case (cfgdata13)
            Case "0"
                Combo13.Visible = False
                Label16.Visible = False
            Case "1"
            Case Else
                End
        End Select
        ' When both the MIC and LED rows are hidden, the frame, button and form move up by 57
        ' pixels to close the empty row.
        If cfgdata12 = 0 AndAlso cfgdata13 = 0 Then
            Frame10.Top = 367
            Button1.Top = 482
            Me.Height = 594

        End If

    End Sub
    ''' <summary>
    ''' Saves the current selections and exits. It runs the same file search as Form15_Load, rereads
    ''' the first line to keep its untouched parts, builds a 14-digit code string from the combos,
    ''' writes a timestamped copy to date_time.cfg and then rewrites the settings line into the
    ''' hidden .bak file. The End after the Select always terminates the program, so the form never
    ''' stays open after this button.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim FileNum As Integer, cfgFName As String
        Dim ipDataList5 As String
        Dim head As String
        Dim tail As String, lang As String, cfgdata19 As String, cfgdata15 As String, cfgdata16 As String, cfgdata17 As String, cfgdata18 As String
        Dim cfgdata20 As String, cfgdata21 As String, cfgdata27 As String, cfgdata25 As String, cfgdata26 As String, cfgdata22 As String, cfgdata23 As String
        Dim AllData As String, cfgdata28 As String
        Dim iniset1 As String, iniset2 As String, iniset3 As String, iniset4 As String, inisetfinal As String

        ' The same search as at load picks the file again. Writes go to that file's .bak
        ' companion.
        iniset1 = "\norleto_setting.ini"
        iniset2 = "\norleto_setting.bak"
        iniset3 = "\system_setting.ini"
        iniset4 = "\system_setting.bak"
        inisetfinal = ""

        If Dir(iniset1, vbHidden) = "" Then
            If Dir(iniset2, vbHidden) = "" Then
                If Dir(iniset3, vbHidden) = "" Then
                    If Dir(iniset4, vbHidden) = "" Then
                    Else
                        inisetfinal = iniset4
                    End If
                Else
                    inisetfinal = iniset3
                End If
            Else
                inisetfinal = iniset2
            End If
        Else
            inisetfinal = iniset1

        End If

        ' The line is reread here, not kept from load, so the flags, version field and unread
        ' characters come straight from the file as it is now.
        FileOpen(1, inisetfinal, OpenMode.Input)
        ipDataList5 = LineInput(1)
        ' head keeps characters 1 to 17, the leading part and the capability flags. tail keeps
        ' characters 32 to 47. With the 14 characters of AllData between them, the rewritten line
        ' keeps the 47-character layout that Form15_Load slices by position.
        head = Mid(ipDataList5, 1, 17)
        tail = Mid(ipDataList5, 32, 16)
        FileClose(1)


        ' Each combo follows one pattern. When visible, its exact text maps to a digit, and any
        ' text matching no option gives "9". When hidden, it gives "0". Example: Combo1 visible
        ' showing "  HQ" gives "2", and Combo1 hidden by flag "0" gives "0". A "9" saved here
        ' fails the range check in Form15_Load on the next start.
        If Combo10.Visible = True Then
            Select Case Combo10.Text
                Case "  Korean"
                    lang = "0"
                Case "  English"
                    lang = "1"
                Case "  Japanese"
                    lang = "2"
                Case Else
                    lang = "9"
            End Select
        Else
            ' A hidden language combo is saved as "0", the same code used for Korean when the
            ' combo is shown.
            lang = "0"
        End If

        If Combo1.Visible = True Then
            Select Case Combo1.Text
                Case "  PCM"
                    cfgdata15 = "0"
                Case "  XHQ"
                    cfgdata15 = "1"
                Case "  HQ"
                    cfgdata15 = "2"
                Case "  SP"
                    cfgdata15 = "3"
                Case "  LP"
                    cfgdata15 = "4"
                Case Else
                    cfgdata15 = "9"
            End Select
        Else
            cfgdata15 = "0"
        End If
        If Combo8.Visible = True Then
            Select Case Combo8.Text
                Case "  VOS Off"
                    cfgdata22 = "0"
                Case "  VOS On"
                    cfgdata22 = "1"
                Case Else
                    cfgdata22 = "9"
            End Select
        Else
            cfgdata22 = "0"
        End If

        If Combo2.Visible = True Then
            Select Case (Combo2.Text)
                Case "  +2 (Sensitivity Max)"
                    cfgdata16 = "0"
                Case "  +1 (Sensitivity High)"
                    cfgdata16 = "1"
                Case "   0 (Normal)"
                    cfgdata16 = "2"
                Case "  -1 (Sensitivity Low)"
                    cfgdata16 = "3"
                Case "  -2 (Sensitivity Min)"
                    cfgdata16 = "4"
                Case Else
                    cfgdata16 = "9"
            End Select
        Else
            cfgdata16 = "0"
        End If

        If Combo3.Visible = True Then
            Select Case (Combo3.Text)
                Case "  High"
                    cfgdata17 = "0"
                Case "  Normal"
                    cfgdata17 = "1"
                Case "  Low"
                    cfgdata17 = "2"
                Case Else
                    cfgdata17 = "9"
            End Select
        Else
            cfgdata17 = "0"
        End If

        If Combo4.Visible = True Then
            Select Case (Combo4.Text)
                Case "  On"
                    cfgdata18 = "0"
                Case "  Off"
                    cfgdata18 = "1"
                Case Else
                    cfgdata18 = "9"
            End Select
        Else
            cfgdata18 = "0"
        End If

        If Combo7.Visible = True Then
            Select Case (Combo7.Text)
                Case "  Default"
                    cfgdata21 = "0"
                Case "  Rock"
                    cfgdata21 = "1"
                Case "  House"
                    cfgdata21 = "2"
                Case "  Dance"
                    cfgdata21 = "3"
                Case "  Jazz"
                    cfgdata21 = "4"
                Case "  Ballad"
                    cfgdata21 = "5"
                Case "  R & B"
                    cfgdata21 = "6"
                Case "  Classic"
                    cfgdata21 = "7"
                Case Else
                    cfgdata21 = "9"
            End Select
        Else
            cfgdata21 = "0"
        End If

        ' This is the inverse of the load mapping. "  1" is written as "2" and "  Folder" as "1",
        ' so the file codes stay consistent with the cfgdata20 block in Form15_Load.
        If Combo6.Visible = True Then
            Select Case Combo6.Text
                Case "  Off"
                    cfgdata20 = "0"
                Case "  1"
                    cfgdata20 = "2"
                Case "  Folder"
                    cfgdata20 = "1"
                Case "  All"
                    cfgdata20 = "3"
                Case Else
                    cfgdata20 = "9"
            End Select
        Else
            cfgdata20 = "0"
        End If

        If Combo5.Visible = True Then
            Select Case (Combo5.Text)
                Case "  On"
                    cfgdata19 = "0"
                Case "  60 second"
                    cfgdata19 = "1"
                Case "  30 second"
                    cfgdata19 = "2"
                Case "  10 second"
                    cfgdata19 = "3"
                Case "  3 second"
                    cfgdata19 = "4"
                Case Else
                    cfgdata19 = "9"
            End Select
        Else
            cfgdata19 = "0"
        End If

        If Combo11.Visible = True Then
            Select Case (Combo11.Text)
                Case "  60 minute"
                    cfgdata25 = "0"
                Case "  30 minute"
                    cfgdata25 = "1"
                Case "  10 minute"
                    cfgdata25 = "2"
                Case "  3 minute"
                    cfgdata25 = "3"
                Case "  1 minute"
                    cfgdata25 = "4"
                Case Else
                    cfgdata25 = "9"
            End Select
        Else
            cfgdata25 = "0"
        End If

        If Combo12.Visible = True Then
            Select Case (Combo12.Text)
                Case "  MIC Internal"
                    cfgdata26 = "0"
                Case "  MIC External"
                    cfgdata26 = "1"
                Case Else
                    cfgdata26 = "9"
            End Select
        Else
            cfgdata26 = "0"
        End If

        If Combo13.Visible = True Then
            Select Case (Combo13.Text)
                Case "  LED Off"
                    cfgdata27 = "0"
                Case "  LED On"
                    cfgdata27 = "1"
                Case Else
                    cfgdata27 = "9"
            End Select
        Else
            cfgdata27 = "0"
        End If

        ' These two fields have no combo. They always go out as "0", in characters 26 and 31 of
        ' the rewritten line, whatever the file held before.
        cfgdata23 = "0"
        cfgdata28 = "0"

        ' This order must match the positions Form15_Load reads: cfgdata15 to cfgdata23 fill
        ' characters 18 to 26, lang fills 27, where cfgdata24 is read back, and cfgdata25 to
        ' cfgdata28 fill 28 to 31. Example: all combos hidden gives "00000000000000".
        AllData = cfgdata15 + cfgdata16 + cfgdata17 + cfgdata18 + cfgdata19 + cfgdata20 + cfgdata21 + cfgdata22 + cfgdata23 + lang + cfgdata25 + cfgdata26 + cfgdata27 + cfgdata28
        ' This file sits at the root of the current drive, and opening it for output replaces any
        ' earlier content.
        cfgFName = "\date_time.cfg"
        FileNum = FreeFile()

        FileOpen(1, cfgFName, OpenMode.Output)

        ' The line is the current time as six space-separated fields (a 19-character stamp), then
        ' the letter E, then the 14 code digits, 34 characters in all.
        Print(FileNum, Format(Now, "yyyy MM dd HH mm ss") + "E" + AllData)
        FileClose(1)


        ' Writing always targets a .bak file. When an .ini was loaded, its .bak is written and the
        ' .ini is then deleted, so the next load skips the missing .ini and finds the .bak in the
        ' second search step, or the fourth for system_setting.
        Select Case (inisetfinal)
            Case iniset1
                If (Dir(iniset2, vbHidden)) = "" Then
                    FileOpen(1, iniset2, OpenMode.Output)
                    Print(FileNum, head + AllData + tail)

                    FileClose(1)
                    SetAttr(iniset2, vbHidden)
                Else
                    ' The hidden attribute is cleared before rewriting so the existing file can be
                    ' opened for output. It is set again once the file is closed.
                    SetAttr(iniset2, vbNormal)
                    FileOpen(1, iniset2, OpenMode.Output)
                    Print(FileNum, head + AllData + tail)

                    FileClose(1)
                    SetAttr(iniset2, vbHidden)
                End If
                ' The .ini is deleted only after the .bak has been written and closed, so a
                ' settings copy exists at every step.
                If (Dir(iniset1, vbHidden)) <> "" Then
                    SetAttr(iniset1, vbNormal)
                    Kill(iniset1)

                End If

            ' The loaded file was already the .bak, so it is rewritten in place with the same
            ' clear-attribute, write, re-hide sequence.
            Case iniset2
                SetAttr(iniset2, vbNormal)
                FileOpen(1, iniset2, OpenMode.Output)
                Print(FileNum, head + AllData + tail)

                FileClose(1)
                SetAttr(iniset2, vbHidden)

            ' This mirrors the norleto_setting case for the system_setting pair: the .bak is
            ' written and hidden, then the .ini is removed.
            Case iniset3
                If (Dir(iniset4, vbHidden)) = "" Then
                    FileOpen(1, iniset4, OpenMode.Output)
                    Print(FileNum, head + AllData + tail)

                    FileClose(1)
                    SetAttr(iniset4, vbHidden)
                Else
                    SetAttr(iniset4, vbNormal)
                    FileOpen(1, iniset4, OpenMode.Output)
                    Print(FileNum, head + AllData + tail)

                    FileClose(1)
                    SetAttr(iniset4, vbHidden)
                End If
                If (Dir(iniset3, vbHidden)) <> "" Then
                    SetAttr(iniset3, vbNormal)
                    Kill(iniset3)

                End If

            Case iniset4
                SetAttr(iniset4, vbNormal)
                FileOpen(1, iniset4, OpenMode.Output)
                Print(FileNum, head + AllData + tail)

                FileClose(1)
                SetAttr(iniset4, vbHidden)

            ' Reached when the search found no file. The program ends with nothing written to any
            ' settings file.
            Case Else
                End
        End Select
        End

    End Sub

    ''' <summary>
    ''' Shows the current time with seconds. With the 100 ms interval set at load, the label changes
    ''' within a tenth of a second of each new second.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = Format(Now, "yyyy/MM/dd HH:mm:ss")
    End Sub

    ''' <summary>
    ''' This runs on every mouse move over the form surface. It refreshes each combo's tooltip to
    ''' describe the current selection.
    ''' </summary>
    Private Sub Form15_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        ' Each block sets a tooltip only when the combo's text exactly matches one of its options,
        ' leading spaces included. Any other text leaves that combo's earlier tooltip in place.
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

        ' Combo4's tooltip wording follows Label8's text, which Form15_Load sets to the ALC
        ' wording when capability flag cfgdata4 is "2". Any other label text sets no tooltip for
        ' Combo4.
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
        ' The tooltip follows the displayed text, not the file code, so the swapped Combo6 codes
        ' do not matter here.
        If Combo6.Text = "  Off" Then
            ToolTip1.SetToolTip(Me.Combo6, "Repeat play : Off")
        ElseIf Combo6.Text = "  1" Then
            ToolTip1.SetToolTip(Me.Combo6, "Repeat play : 1 file")
        ElseIf Combo6.Text = "  Folder" Then
            ToolTip1.SetToolTip(Me.Combo6, "Repeat play : Folder")
        ElseIf Combo6.Text = "  All" Then
            ToolTip1.SetToolTip(Me.Combo6, "Repeat play : All file")
        End If

        ' Index 0, "  On", is shown as always on. The other options describe a display time in
        ' seconds.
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

        If Combo13.Text = "  LED Off" Then
            ToolTip1.SetToolTip(Me.Combo13, "Recording LED : Off")
        ElseIf Combo13.Text = "  LED On" Then
            ' The LED On tooltip describes a blink every 5 seconds, and the saved code for this
            ' option is "1".
            ToolTip1.SetToolTip(Me.Combo13, "Recording LED : Blink with 5 seconds interval")
        End If


    End Sub



End Class
