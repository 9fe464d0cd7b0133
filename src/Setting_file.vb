''' <summary>
''' The settings file lookup and passcode update shared by Form2, Form19 and Form20.
''' </summary>
Module Setting_file

    ''' <summary>
    ''' The first settings file found at the root of the drive, in the order the other forms use:
    ''' norleto .ini, norleto .bak, system .ini, system .bak. Empty when there is none.
    ''' </summary>
    Function Find_setting_file() As String
        Dim file_name As String = ""
        If Dir("\norleto_setting.ini", FileAttribute.Hidden) <> "" Then
            file_name = "\norleto_setting.ini"
        ElseIf Dir("\norleto_setting.bak", FileAttribute.Hidden) <> "" Then
            file_name = "\norleto_setting.bak"
        ElseIf Dir("\system_setting.ini", FileAttribute.Hidden) <> "" Then
            file_name = "\system_setting.ini"
        ElseIf Dir("\system_setting.bak", FileAttribute.Hidden) <> "" Then
            file_name = "\system_setting.bak"
        End If
        Return file_name
    End Function

    ''' <summary>
    ''' Writes the four digits to characters 53, 56, 59 and 62 of the first line of file_name.
    ''' A hidden .bak is made normal to be rewritten and hidden again, as the forms' Start does.
    ''' </summary>
    Sub Write_passcode(ByVal file_name As String, ByVal code As String)
        FileOpen(1, file_name, OpenMode.Input)
        Dim a As String = LineInput(1)
        FileClose(1)
        Mid(a, 53, 1) = Mid(code, 1, 1)
        Mid(a, 56, 1) = Mid(code, 2, 1)
        Mid(a, 59, 1) = Mid(code, 3, 1)
        Mid(a, 62, 1) = Mid(code, 4, 1)

        If Right(file_name, 4) = ".bak" Then SetAttr(file_name, vbNormal)
        FileOpen(1, file_name, OpenMode.Output)
        Print(1, a)
        FileClose(1)
        If Right(file_name, 4) = ".bak" Then SetAttr(file_name, vbHidden)
    End Sub
End Module
