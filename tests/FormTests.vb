''' <summary>
''' Each model form's job, through Form1 as the program runs, and the rules it rests on.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' Each row gives the settings line, the point clicked to press Start, the tail of
    ''' date_time.cfg after its time stamp, and the expected .bak; in the last two rows the .bak
    ''' equals the line unchanged.
    ''' </summary>
    <Theory>
    <InlineData("0020300000000000034210001000010-V1.02 TESTUNIT2", "303 473", "E30200000000010", "0020300000000000030200000000010-V1.02 TESTUNIT2")>
    <InlineData("1001210401200000020101131000010-V2.10 FORM4 TWO", "381 580", "E00100101000010", "1001210401200000000100101000010-V2.10 FORM4 TWO")>
    <InlineData("20000000000000000300000000000000V2.00_NO_MODE__", "237 397", "E00000000000000", "20000000000000000000000000000000V2.00_NO_MODE__")>
    <InlineData("30500000000000000130000010000100V5.02_HIDDEN___", "464 320", "E10000000000010", "30500000000000000100000000000100V5.02_HIDDEN___")>
    <InlineData("40000000000000000300000000000100VER2.00-2TV0001", "156 394", "E00000000000010", "40000000000000000000000000000100VER2.00-2TV0001")>
    <InlineData("50000000000000000249876543210170VER5.20-2TV2-02", "237 398", "E04000000000010", "50000000000000000040000000000100VER5.20-2TV2-02")>
    <InlineData("a0802224000010000030132500241100NR-200 V2.00.01", "242 510", "E00013200004000", "a0802224000010000000132000040000NR-200 V2.00.01")>
    <InlineData("70010022110100000442101610020000NV-710 V1.00.00", "242 510", "E04000161000000", "70010022110100000040001610000000NV-710 V1.00.00")>
    <InlineData("72111010010000011311050010000064PROJ00010730000000", "333 567", "E311050010000064 T0730000000", "72111010010000011311050010000064PROJ00010730000000")>
    <InlineData("73300010010000010100050000000096ROOM001223550000001098089076067", "333 640", "E100050000000096 T23550000001098089076067", "73300010010000010100050000000096ROOM001223550000001098089076067")>
    Public Sub Each_model_form_writes_date_time_cfg_and_the_bak(ByVal line As String, ByVal start As String, ByVal cfg As String, ByVal bak As String)
        Dim d As String = Drive("\norleto_setting.ini", line)
        ' True means the program ended by itself after Start, so no step was left waiting on a
        ' window.
        Assert.True(Run(d, start))
        ' The time stamp is 19 characters in "yyyy MM dd HH mm ss" form, so cfg starts at
        ' character 20, the same place the other tests cut with Mid.
        Assert.Matches("^\d{4} \d\d \d\d \d\d \d\d \d\d" & cfg & "$", Read(d, "\date_time.cfg"))
        Assert.Equal(bak, Read(d, "\norleto_setting.bak"))
        ' After Start no .ini is left behind; the line survives only as the .bak.
        Assert.Null(Read(d, "\norleto_setting.ini"))
    End Sub

    ''' <summary>
    ''' Follows Find_setting_file's order: a lone .bak is read, a system .ini gives a system .bak
    ''' and no norleto file, and with both norleto files the .ini's line, not the .bak's, ends up in
    ''' the .bak.
    ''' </summary>
    <Fact>
    Public Sub The_first_settings_file_found_is_read_and_its_bak_written()
        Dim d As String = Drive("\norleto_setting.bak", "20000000000000000300000000000000V2.00_NO_MODE__")
        Run(d, "237 397")
        Assert.Equal("20000000000000000000000000000000V2.00_NO_MODE__", Read(d, "\norleto_setting.bak"))

        d = Drive("\system_setting.ini", "20000000000000000300000000000000V2.00_NO_MODE__")
        Run(d, "237 397")
        Assert.Equal("20000000000000000000000000000000V2.00_NO_MODE__", Read(d, "\system_setting.bak"))
        Assert.Null(Read(d, "\system_setting.ini"))
        Assert.Null(Read(d, "\norleto_setting.bak"))

        d = Drive("\norleto_setting.ini", "20000000000000000300000000000000V2.00_NO_MODE__", "\norleto_setting.bak", "20110000000000100230000000000100V1.23_ELEVATOR_")
        Run(d, "237 397")
        Assert.Equal("20000000000000000000000000000000V2.00_NO_MODE__", Read(d, "\norleto_setting.bak"))
        Assert.Null(Read(d, "\norleto_setting.ini"))
    End Sub

    <Fact>
    Public Sub The_users_choices_are_written()
        Dim d As String = Drive("\norleto_setting.ini", "1011111111100010013012360100000-V2.10 FORM4 ONE")
        ' Two clicks change choices before Start, so the tail differs from what the line alone
        ' would give.
        Run(d, "41 131", "171 296", "381 580")
        Assert.Equal("E00012360100000", Mid(Read(d, "\date_time.cfg"), 20))
    End Sub

    <Fact>
    Public Sub A_digit_out_of_range_shows_one_error_and_writes_nothing()
        ' The line holds a digit out of range; one Escape dismisses the only message and the
        ' program still ends by itself, leaving the .ini as it was.
        Dim d As String = Drive("\norleto_setting.ini", "0011110001000010071100001000010-V1.02 TESTUNIT1")
        Assert.True(Run(d, "key Escape"))
        Assert.Null(Read(d, "\date_time.cfg"))
        Assert.Null(Read(d, "\norleto_setting.bak"))
        Assert.Equal("0011110001000010071100001000010-V1.02 TESTUNIT1", Read(d, "\norleto_setting.ini"))
    End Sub

    <Fact>
    Public Sub Form15_and_Form16_drop_the_items_a_flag_removes_and_describe_the_choice_on_mouse_move()
        ' These forms are built in the test process, so the scratch folder becomes the current
        ' directory for them to find their settings file.
        Environment.CurrentDirectory = Drive("\norleto_setting.ini", "60211111110111100221011310120100NR-100 V1.02.03")
        Using f As New timesetup.Form15()
            Assert.Equal("high quality recording", Hovered(f, f.ToolTip1, f.Combo1))
            ' The flags in this line remove items, leaving four.
            Assert.Equal(4, f.Combo1.Items.Count)
        End Using

        Environment.CurrentDirectory = Drive("\norleto_setting.ini", "70213115110111100302143700231000NV-700 V3.06.00")
        Using f As New timesetup.Form16()
            Assert.Equal("Long time recording", Hovered(f, f.ToolTip1, f.Combo1))
            Assert.DoesNotContain("  LP", f.Combo1.Items.Cast(Of String)())
        End Using
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shows the form, moves the mouse over it, and gives the list's tooltip then.
    ''' </summary>
    Private Function Hovered(ByVal f As Form, ByVal tip As ToolTip, ByVal list As ComboBox) As String
        ' Showing and pumping messages once makes the window visible to xdotool's search.
        f.Show()
        Application.DoEvents()
        ' The newest visible window with this title is taken, as Run does for clicks.
        Dim windows() As String = Xdotool("search --onlyvisible --name ""date_time.cfg Creator""").Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        ' Moving to 4 4 and then by 2 2 gives a mouse move over the form even if the pointer
        ' already sat at the first point.
        Xdotool("mousemove --window " & windows(windows.Length - 1) & " 4 4 mousemove_relative 2 2")
        ' Half a second of pumping lets the move handler set the tooltip text before it is read.
        For i As Integer = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Next
        Return tip.GetToolTip(list)
    End Function

    <Fact>
    Public Sub Scheduled_recording_moves_PCM_to_XHQ_and_VOS_On_to_Off_and_disables_them()
        Dim d As String = Drive("\norleto_setting.ini", "72111010010000011011050010000064PROJ00010730000000")
        ' With scheduled recording chosen, the tail carries the changed mode and VOS digits
        ' instead of the line's own.
        Run(d, "41 309", "41 132", "223 182", "333 567")
        Assert.Equal("E111050000000074 T0730000000", Mid(Read(d, "\date_time.cfg"), 20))

        d = Drive("\norleto_setting.ini", "73111010010000011020000010000026SECURE0109150000001118629036547")
        Run(d, "38 382", "41 123", "223 173", "333 640")
        Assert.Equal("E120000000000036 T09150000001118629036547", Mid(Read(d, "\date_time.cfg"), 20))
    End Sub

    <Fact>
    Public Sub Form18_secure_mode_On_writes_0000_and_Off_1605_with_8967()
        ' The first run starts from the .ini, switches secure mode on, and Escape dismisses the
        ' message before Start.
        Dim d As String = Drive("\norleto_setting.ini", "73111010010000011220000010000027SECURE0109150000001111621031541")
        Run(d, "438 385", "key Escape", "333 640")
        Assert.Equal("73111010010000011220000010000027SECURE0109150000001018029036047", Read(d, "\norleto_setting.bak"))

        ' The second run starts from the .bak the first wrote; switching off gives back the line
        ' that the other secure-mode tests start from.
        d = Drive("\norleto_setting.bak", "73111010010000011220000010000027SECURE0109150000001018029036047")
        Run(d, "438 430", "333 640")
        Assert.Equal("73111010010000011220000010000027SECURE0109150000001118629036547", Read(d, "\norleto_setting.bak"))
    End Sub

    <Fact>
    Public Sub Form17_keeps_the_loop_recording_choice()
        Dim d As String = Drive("\norleto_setting.ini", "72111010010000011311050010000067LOOPTEST0730000000")
        Run(d, "333 567")
        ' The .bak equals the line unchanged, so the loop recording digit is kept.
        Assert.Equal("72111010010000011311050010000067LOOPTEST0730000000", Read(d, "\norleto_setting.bak"))
    End Sub

    <Fact>
    Public Sub Form17_and_Form18_write_a_two_digit_default_hour()
        ' An hour of 99 in the line comes back as 00, in both Form17's and Form18's layouts.
        Dim d As String = Drive("\norleto_setting.ini", "71201010010000010101000000000050ABCD12349945000000")
        Run(d, "333 567")
        Assert.Equal("71201010010000010101000000000050ABCD12340045000000", Read(d, "\norleto_setting.bak"))

        d = Drive("\norleto_setting.ini", "73111010010000011220000010000027SECURE0199150000001118629036547")
        Run(d, "333 640")
        Assert.Equal("73111010010000011220000010000027SECURE0100150000001118629036547", Read(d, "\norleto_setting.bak"))
    End Sub
End Class
