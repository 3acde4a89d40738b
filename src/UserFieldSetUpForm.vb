''' <summary>
''' Lets the user view and edit the titles in the [UserFields] section of the ini file at
''' strBSIniFile through fourteen text boxes. On load, lines inside that section are matched by key,
''' and each value fills the matching box once its trailing comma and two-digit code are removed.
''' Saving rejects any title containing a comma and copies every line outside the section into an
''' array. It then rewrites the file with those lines and appends a fresh [UserFields] section
''' holding only the non-empty boxes, each tagged with a fixed code. File number 9 is used for all
''' file access, opened and closed within the handler that opens it, and Form1.UserFieldSetUp is
''' called after a successful save.
''' </summary>
Public Class UserFieldSetUpForm

    ''' <summary>
    ''' Fills the boxes from the ini file when the form opens, scanning only the lines between the
    ''' [UserFields] header and the next bracketed line.
    ''' </summary>
    Public Sub UserFieldSetUpForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strLine As String
        Dim strUserTag As String = ""
        Dim strInterested As String = ""
        Dim strUStr1 As String = ""
        Dim strUStr2 As String = ""
        Dim strUStr3 As String = ""
        Dim strUInt1 As String = ""
        Dim strUInt2 As String = ""
        Dim strUInt3 As String = ""
        Dim strUBool1 As String = ""
        Dim strUBool2 As String = ""
        Dim strUBool3 As String = ""
        Dim strPicURL1 As String = ""
        Dim strPicURL2 As String = ""
        Dim strPicURL3 As String = ""

        Dim bError As Boolean = False
        Dim strOutArray(500) As String
        Dim intArrayPointer As Integer = 0
        Dim intArraySize As Integer = 0
        Dim strTemp As String = 0
        Dim bInUserFields As Boolean = False
        Dim intCtr As Integer = 0


        ' set tooltip delay
        ToolTip1.InitialDelay = 500
        ToolTip1.ReshowDelay = 100
        ' Delays are in milliseconds. This value is the longest delay a tip honours, so a tip stays
        ' up as long as it can while the pointer rests on the control.
        ToolTip1.AutoPopDelay = Short.MaxValue

        strUStr1 = Me.UserString1Box.Text
        strUStr2 = Me.UserString2Box.Text
        strUStr3 = Me.UserString3Box.Text
        strUInt1 = Me.UserInt1Box.Text
        strUInt2 = Me.UserInt2Box.Text
        strUInt3 = Me.UserInt3Box.Text
        strInterested = Me.InterestedBox.Text
        strUBool1 = Me.UserBool1Box.Text
        strUBool2 = Me.UserBool2Box.Text
        strUBool3 = Me.UserBool3Box.Text

        Try
            ' Any exception raised while reading lands in the Catch below, including a missing
            ' file or a key line too short to cut.
            FileOpen(9, strBSIniFile, OpenMode.Input)

            Do Until EOF(9) ' Read each line of the BaseStation.ini file
                strLine = LineInput(9) ' Read a single line from the file
                ' The section flag is tested before the header check further down, so the
                ' [UserFields] line itself is never parsed as a key.
                If bInUserFields = True Then ' we are in USer Fields section
                    ' If we encounter another Bracketed line then we are out of the UserFields section
                    If strLine.TrimStart().StartsWith("[") Then
                        bInUserFields = False
                        ' Reading stops at the next section, so keys placed after it never reach
                        ' the boxes; the file is still closed after the loop.
                        Exit Do
                    End If
                    If strLine.StartsWith("PictureURL1=") Then
                        ' Each value is cut after its prefix, and its last three characters are
                        ' dropped to remove the comma and two-digit code the save handler appends:
                        ' "PictureURL1=pic,00" has length 18, so Substring(12, 3) gives "pic".
                        PictureURL1Box.Text = strLine.Substring(12, strLine.Length - 15)
                    End If
                    If strLine.StartsWith("PictureURL2=") Then
                        PictureURL2Box.Text = strLine.Substring(12, strLine.Length - 15)
                    End If
                    If strLine.StartsWith("PictureURL3=") Then
                        PictureURL3Box.Text = strLine.Substring(12, strLine.Length - 15)
                    End If

                    ' Keys below are matched only at the start of the line, followed by "=", so
                    ' a title holding another key's name is not taken for that key.
                    If strLine.StartsWith("UserTag=") Then
                        ' The same cut with an 8-character prefix: "UserTag=Tag,10" has length 14,
                        ' so Substring(8, 3) gives "Tag".
                        UserTagBox.Text = strLine.Substring(8, strLine.Length - 11)
                    End If
                    If strLine.StartsWith("Interested=") Then
                        InterestedBox.Text = strLine.Substring(11, strLine.Length - 14)
                    End If
                    If strLine.StartsWith("UserString1=") Then
                        UserString1Box.Text = strLine.Substring(12, strLine.Length - 15)
                    End If
                    If strLine.StartsWith("UserString2=") Then
                        UserString2Box.Text = strLine.Substring(12, strLine.Length - 15)
                    End If
                    If strLine.StartsWith("UserString3=") Then
                        UserString3Box.Text = strLine.Substring(12, strLine.Length - 15)
                    End If

                    If strLine.StartsWith("UserBool1=") Then
                        UserBool1Box.Text = strLine.Substring(10, strLine.Length - 13)
                    End If
                    If strLine.StartsWith("UserBool2=") Then
                        UserBool2Box.Text = strLine.Substring(10, strLine.Length - 13)
                    End If
                    If strLine.StartsWith("UserBool3=") Then
                        UserBool3Box.Text = strLine.Substring(10, strLine.Length - 13)
                    End If

                    If strLine.StartsWith("UserInt1=") Then
                        ' A line shorter than its prefix plus three characters, such as a bare
                        ' "UserInt1=" of length 9, gives Substring a negative length and throws,
                        ' which ends the load through the Catch.
                        UserInt1Box.Text = strLine.Substring(9, strLine.Length - 12)
                    End If

                    If strLine.StartsWith("UserInt2=") Then
                        UserInt2Box.Text = strLine.Substring(9, strLine.Length - 12)
                    End If
                    If strLine.StartsWith("UserInt3=") Then
                        UserInt3Box.Text = strLine.Substring(9, strLine.Length - 12)
                    End If

                End If

                ' The header must match exactly, with no leading spaces and the same casing, while
                ' the exit test above trims leading spaces before looking for "[".
                If strLine = "[UserFields]" Then ' we are entering the UserFields section
                    bInUserFields = True
                End If

            Loop
        Catch
            ' This message is shown for any exception raised in the Try, not only a missing file,
            ' and the boxes keep whatever was set before the failure.
            Me.MsgLabel.Text = "Unable to find BaseStation.ini File - check Path setting"
            FileClose(9)
            Exit Sub
        End Try

        FileClose(9) ' close ini file

        ' Reached only when the whole read finished without an exception.
        Me.MsgLabel.Text = "Current User Fields displayed"


    End Sub

   
    ''' <summary>
    ''' Validates every title, rewrites the ini file without its old [UserFields] section, and
    ''' appends a new section built from the boxes; the file is touched only after validation
    ''' passes.
    ''' </summary>
    Private Sub UserFieldSetupButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserFieldSetupButton.Click
        Dim strLine As String
        Dim bInUserFields As Boolean = False
        Dim intArrayPointer As Integer = 0
        Dim intArraySize As Integer = 0
        Dim strTemp As String = 0
        Dim bError As Boolean = False
        Dim strOutArray() As String
        Dim strIniKey1 As String = ""
        Dim strIniKey2 As String = ""
        Dim strIniKey3 As String = ""
        Dim strUserTag As String
        Dim strInterested As String
        Dim strUStr1 As String
        Dim strUStr2 As String
        Dim strUStr3 As String
        Dim strUInt1 As String
        Dim strUInt2 As String
        Dim strUInt3 As String
        Dim strUBool1 As String
        Dim strUBool2 As String
        Dim strUBool3 As String
        Dim strPicURL1 As String
        Dim strPicURL2 As String
        Dim strPicURL3 As String

        Dim bCommaError As Boolean = False

        Dim intOutArraySize As Integer = 50

        ' Both labels are cleared first, so a message from an earlier click never stays beside the
        ' result of this one.
        MsgLabel.Text = ""
        Msg2Label.Text = ""

       
        ' Each saved value is the title followed by a comma and a two-digit code, so titles are
        ' checked to keep that comma the only one in the value; all fourteen boxes are checked
        ' before the result is acted on.
        If PictureURL1Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strPicURL1 = PictureURL1Box.Text

        If PictureURL2Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strPicURL2 = PictureURL2Box.Text

        If PictureURL3Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strPicURL3 = PictureURL3Box.Text


        If UserTagBox.Text.IndexOf(",") > -1 Then bCommaError = True
        strUserTag = UserTagBox.Text
        If UserString1Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strUStr1 = UserString1Box.Text
        If UserString2Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strUStr2 = UserString2Box.Text
        If UserString3Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strUStr3 = UserString3Box.Text
        If UserInt1Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strUInt1 = UserInt1Box.Text
        If UserInt2Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strUInt2 = UserInt2Box.Text
        If UserInt3Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strUInt3 = UserInt3Box.Text

        If InterestedBox.Text.IndexOf(",") > -1 Then bCommaError = True
        strInterested = InterestedBox.Text
        If UserBool1Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strUBool1 = UserBool1Box.Text
        If UserBool2Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strUBool2 = UserBool2Box.Text
        If UserBool3Box.Text.IndexOf(",") > -1 Then bCommaError = True
        strUBool3 = UserBool3Box.Text

        ' Exiting here leaves the ini file unopened and unchanged.
        If bCommaError = True Then
            MsgLabel.Text = "A User Field Title may not contain a comma"
            Exit Sub
        End If

        Try
            ' The array starts with indices 0 to 50 and grows inside the loop as lines are kept.
            ReDim Preserve strOutArray(intOutArraySize)
            FileOpen(9, strBSIniFile, OpenMode.Input)

            Do Until EOF(9)
                ' check if the in array is full - redim it
                If (intArrayPointer + 16) > intOutArraySize Then
                    intOutArraySize = intOutArraySize + 200 ' give another 200 lines
                    ReDim Preserve strOutArray(intOutArraySize)
                End If
                strLine = LineInput(9) ' Read a single line from the file
                ' When another header ends the section, that header line is kept, because the flag
                ' is already false when the copy test below runs.
                If bInUserFields = True Then ' we are in UserFields section
                    ' If we encounter another Bracketed line then we are out of the UserFields section
                    If strLine.TrimStart().StartsWith("[") Then
                        bInUserFields = False
                    End If
                End If

                ' The old [UserFields] header and every line after it, up to the next header, are
                ' dropped. All other lines, blank ones included, are kept in their original order.
                If strLine = "[UserFields]" Then
                    bInUserFields = True
                Else
                    If bInUserFields = False Then
                        strOutArray(intArrayPointer) = strLine
                        intArrayPointer += 1
                    End If

                End If
            Loop

            FileClose(9) ' close ini file


            ' OpenMode.Output replaces the file's contents. The kept lines are written back first,
            ' and the new section follows at the end of the file, wherever the old section stood.
            FileOpen(9, strBSIniFile, OpenMode.Output)
            ' Write out the contents of strOutArray
            For intArrayPointer = 0 To intArrayPointer - 1
                PrintLine(9, strOutArray(intArrayPointer))
            Next


            'Write out UserFields

            If strPicURL1 <> "" Or strPicURL2 <> "" Or strPicURL3 <> "" _
                Or strUserTag <> "" _
                Or strInterested <> "" _
                Or strUStr1 <> "" Or strUStr2 <> "" Or strUStr3 <> "" _
                Or strUInt1 <> "" Or strUInt2 <> "" Or strUInt3 <> "" _
                Or strUBool1 <> "" Or strUBool2 <> "" Or strUBool3 <> "" Then

                ' If every box is empty no section is written, so saving with all boxes cleared
                ' removes the user fields from the file. Otherwise the pointer is advanced before
                ' each store, so the header lands one slot past the last kept line.
                intArrayPointer += 1
                strOutArray(intArrayPointer) = "[UserFields]"
                PrintLine(9, strOutArray(intArrayPointer))

                If strPicURL1 <> "" Then
                    intArrayPointer += 1
                    ' Each line is key=title followed by a comma and a two-digit code. The load
                    ' handler strips exactly three trailing characters, so each code must stay two
                    ' digits for titles to read back unchanged.
                    strOutArray(intArrayPointer) = "PictureURL1=" & strPicURL1 & ",00"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strPicURL2 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "PictureURL2=" & strPicURL2 & ",01"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strPicURL3 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "PictureURL3=" & strPicURL3 & ",02"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUserTag <> "" Then
                    intArrayPointer += 1
                    ' Keys are written in a fixed order that differs from the box layout; the load
                    ' handler matches by key, so the order does not affect reading back.
                    strOutArray(intArrayPointer) = "UserTag=" & strUserTag & ",10"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUStr1 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "UserString1=" & strUStr1 & ",20"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUStr2 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "UserString2=" & strUStr2 & ",30"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUStr3 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "UserString3=" & strUStr3 & ",40"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUInt1 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "UserInt1=" & strUInt1 & ",23"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUInt2 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "UserInt2=" & strUInt2 & ",33"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUInt3 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "UserInt3=" & strUInt3 & ",43"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strInterested <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "Interested=" & strInterested & ",11"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUBool1 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "UserBool1=" & strUBool1 & ",21"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUBool2 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "UserBool2=" & strUBool2 & ",31"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
                If strUBool3 <> "" Then
                    intArrayPointer += 1
                    strOutArray(intArrayPointer) = "UserBool3=" & strUBool3 & ",41"
                    PrintLine(9, strOutArray(intArrayPointer))
                End If
            End If
           

        Catch
            ' Any exception during the read, rewrite or append ends up here. The file may already
            ' have been reopened for output at that point, so only the lines printed before the
            ' failure remain in it.
            MsgLabel.Text = "SU1 Setup Error " & Err.Number
            Msg2Label.Text = Err.Description
            FileClose(9) ' close ini file
            Exit Sub
        End Try

        MsgLabel.Text = "User Fields successfully Setup"


        FileClose(9) ' close ini file
        ' Form1.UserFieldSetUp runs only after the file is written and closed; the Catch above
        ' exits before reaching this line.
        Form1.UserFieldSetUp()
    End Sub

    ''' <summary>
    ''' Refills the boxes from the ini file in the same way as the load handler, but it has no Try
    ''' block, so an exception from opening or cutting a line propagates out of this method.
    ''' </summary>
    Private Sub CurrentButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Displays current settings in form

        Dim strLine As String
        Dim strUserTag As String = ""
        Dim strInterested As String = ""
        Dim strUStr1 As String = ""
        Dim strUStr2 As String = ""
        Dim strUStr3 As String = ""
        Dim strUInt1 As String = ""
        Dim strUInt2 As String = ""
        Dim strUInt3 As String = ""
        Dim strUBool1 As String = ""
        Dim strUBool2 As String = ""
        Dim strUBool3 As String = ""
        Dim strPicURL1 As String = ""
        Dim strPicURL2 As String = ""
        Dim strPicURL3 As String = ""

        
        Dim bError As Boolean = False
        Dim strOutArray(500) As String
        Dim intArrayPointer As Integer = 0
        Dim intArraySize As Integer = 0
        Dim strTemp As String = 0
        Dim bInUserFields As Boolean = False
        Dim intCtr As Integer = 0

        strUStr1 = Me.UserString1Box.Text
        strUStr2 = Me.UserString2Box.Text
        strUStr3 = Me.UserString3Box.Text
        strUInt1 = Me.UserInt1Box.Text
        strUInt2 = Me.UserInt2Box.Text
        strUInt3 = Me.UserInt3Box.Text
        strInterested = Me.InterestedBox.Text
        strUBool1 = Me.UserBool1Box.Text
        strUBool2 = Me.UserBool2Box.Text
        strUBool3 = Me.UserBool3Box.Text

        FileOpen(9, strBSIniFile, OpenMode.Input)

        Do Until EOF(9) ' Read each line of the BaseStation.ini file
            strLine = LineInput(9) ' Read a single line from the file
            ' The section flag is never reset here, so lines under any later section are also
            ' checked for keys until the end of the file.
            If bInUserFields = True Then ' we are in USer Fields section
                ' Keys are found with IndexOf anywhere in the line, while the value is still cut
                ' at the key's fixed prefix length from the start of the line. Because keys such
                ' as UserString1 are tested independently, a line can set more than one box if it
                ' contains several key names.
                If strLine.IndexOf("UserTag") > -1 Then
                    UserTagBox.Text = strLine.Substring(8, strLine.Length - 11)
                End If
                If strLine.IndexOf("Interested") > -1 Then
                    InterestedBox.Text = strLine.Substring(11, strLine.Length - 14)
                End If
                If strLine.IndexOf("UserString1") > -1 Then
                    UserString1Box.Text = strLine.Substring(12, strLine.Length - 15)
                End If
                If strLine.IndexOf("UserString2") > -1 Then
                    UserString2Box.Text = strLine.Substring(12, strLine.Length - 15)
                End If
                If strLine.IndexOf("UserString3") > -1 Then
                    UserString3Box.Text = strLine.Substring(12, strLine.Length - 15)
                End If

                If strLine.IndexOf("UserBool1") > -1 Then
                    UserBool1Box.Text = strLine.Substring(10, strLine.Length - 13)
                End If
                If strLine.IndexOf("UserBool2") > -1 Then
                    UserBool2Box.Text = strLine.Substring(10, strLine.Length - 13)
                End If
                If strLine.IndexOf("UserBool3") > -1 Then
                    UserBool3Box.Text = strLine.Substring(10, strLine.Length - 13)
                End If

                If strLine.IndexOf("UserInt1") > -1 Then
                    UserInt1Box.Text = strLine.Substring(9, strLine.Length - 12)
                End If
                If strLine.IndexOf("UserInt2") > -1 Then
                    UserInt2Box.Text = strLine.Substring(9, strLine.Length - 12)
                End If
                If strLine.IndexOf("UserInt3") > -1 Then
                    UserInt3Box.Text = strLine.Substring(9, strLine.Length - 12)
                End If
            End If
            ' As in the load handler, only an exact "[UserFields]" line starts the section.
            If strLine = "[UserFields]" Then ' we are entering the UserFields section
                bInUserFields = True
            End If

        Loop

        ' Unlike the load handler, the file is read to its end rather than stopping at the next
        ' section.
        FileClose(9) ' close ini file
        MsgLabel.Text = "Current User Fields displayed"


    End Sub

    ''' <summary>
    ''' Empties every box and both labels without touching the file; saving afterwards with all
    ''' boxes empty removes the [UserFields] section entirely.
    ''' </summary>
    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        PictureURL1Box.Text = ""
        PictureURL2Box.Text = ""
        PictureURL3Box.Text = ""
        UserTagBox.Text = ""
        UserString1Box.Text = ""
        UserString2Box.Text = ""
        UserString3Box.Text = ""
        UserInt1Box.Text = ""
        UserInt2Box.Text = ""
        UserInt3Box.Text = ""
        InterestedBox.Text = ""
        UserBool1Box.Text = ""
        UserBool2Box.Text = ""
        UserBool3Box.Text = ""

        MsgLabel.Text = ""
        Msg2Label.Text = ""
    End Sub

    ''' <summary>
    ''' Closes the form without saving, so edits not yet written by the setup button are discarded.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
