' Partial class of the main form that sets up which user-defined aircraft fields are shown, resets
' their values, enables and disables the form's controls around long work, keeps the three status
' lines, and imports pipe-delimited aircraft records into the SQLite Aircraft table.
' UserFieldSetUp reads a caption for each field from INI entries and shows or hides its label and
' box, while ClearUserFields empties the same fields between records. Import reads a chosen text
' file line by line and checks each Mode S code through ValidateCode and nCodeError. It then
' updates a matching row or inserts a new one through SqLiteDataAdapter1 and the BaseStation
' dataset. Progress and totals go to MsgLabel, Msg2Label and Msg3Label, which ClearMessages,
' StoreMessages and ReStoreMessages manage.
Imports System.Data.SQLite
Imports System.Net.Mail
Imports System.Math
Imports System.IO
Imports System.Data.SqlClient
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each of the fourteen user fields has its own INI entry under UserFields, in the form
    ''' "Caption,RC", where R and C are single digits after the comma. Any value other than "Failed"
    ''' shows the field with that caption, and "Failed" hides it. A malformed entry throws, which
    ''' skips every field after it, so those fields keep whatever visibility they already had.
    ''' </summary>
    Public Sub UserFieldSetUp()
        ' FieldValueArray is local with bounds 0..5 and 0..3. A first digit from 6 to 9 or a
        ' second digit from 4 to 9 raises IndexOutOfRangeException into the Catch. Each slot is
        ' written and read straight back, so two fields that share coordinates do not affect each
        ' other.
        Dim FieldValueArray(5, 3) As String
        Dim strResult As String = ""
        Dim nCommaPos As Integer = 0
        Dim nFirstChar As Integer = 0
        Dim nSecondChar As Integer = 0
        Dim strTempResult As String = ""

        ClearMessages()
        Try
            ' strBSIniFile is built from the GAS database path and BaseStation.ini before any BS
            ' entry is read.
            strBSIniFile = ReadIni("GAS", "Paths", "DataBase") & "BaseStation.ini"
            strTempResult = ReadIni("BS", "UserFields", "PictureURL1")
            If strTempResult <> "Failed" Then
                strResult = "PictureURL1"
                ' Worked example: "Photo,12" gives nCommaPos 5, nFirstChar 1 and nSecondChar 2,
                ' stores "Photo" in slot (1,2), and the label reads "Photo". With no comma,
                ' IndexOf returns -1, so the digit reads take the first two characters, and
                ' Substring(0, -1) throws unless a CInt call has already failed.
                nCommaPos = strTempResult.IndexOf(",")
                ' Only the first character after the comma is read as the row and the next as the
                ' column, and anything after them is ignored. A non-numeric character makes CInt
                ' throw, and a value that ends right after the comma makes Substring throw.
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                ' Only the caption comes from the INI; the contents of the matching box are not
                ' touched here.
                PictureURL1Label.Text = FieldValueArray(nFirstChar, nSecondChar)
                PictureURL1Label.Visible = True
                PictureURL1Box.Visible = True
            Else
                PictureURL1Label.Visible = False
                PictureURL1Box.Visible = False
            End If

            ' The same parse and show/hide step repeats for every field below, and only the target
            ' controls change.
            strTempResult = "" 'PictureURL2
            strTempResult = ReadIni("BS", "UserFields", "PictureURL2")
            If strTempResult <> "Failed" Then
                strResult = "PictureURL2"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                PictureURL2Label.Text = FieldValueArray(nFirstChar, nSecondChar)
                PictureURL2Label.Visible = True
                PictureURL2Box.Visible = True
            Else
                PictureURL2Label.Visible = False
                PictureURL2Box.Visible = False
            End If

            strTempResult = "" 'PictureURL3
            strTempResult = ReadIni("BS", "UserFields", "PictureURL3")
            If strTempResult <> "Failed" Then
                strResult = "PictureURL3"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                PictureURL3Label.Text = FieldValueArray(nFirstChar, nSecondChar)
                PictureURL3Label.Visible = True
                PictureURL3Box.Visible = True
            Else
                PictureURL3Label.Visible = False
                PictureURL3Box.Visible = False
            End If

            strTempResult = "" 'UserTag
            strTempResult = ReadIni("BS", "UserFields", "UserTag")
            If strTempResult <> "Failed" Then
                strResult = "UserTag"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserTagLabel.Text = FieldValueArray(nFirstChar, nSecondChar)
                UserTagLabel.Visible = True
                UserTagBox.Visible = True
            Else
                UserTagLabel.Visible = False
                UserTagBox.Visible = False
            End If

            strTempResult = "" 'Interested
            strTempResult = ReadIni("BS", "UserFields", "Interested")
            If strTempResult <> "Failed" Then
                strResult = "Interested"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                ' Checkbox fields put the caption on the box itself, with no separate label. A
                ' caption of exactly "Seen" (the comparison is case-sensitive) marks this field as
                ' the one that holds the seen flag.
                InterestedBox.Text = FieldValueArray(nFirstChar, nSecondChar)
                If InterestedBox.Text = "Seen" Then
                    ' This method only ever sets bSeenEnabled to True and never clears it.
                    ' Interested, UserBool1, UserBool2 and UserBool3 are checked in that order, so
                    ' the last one captioned "Seen" leaves its name in strSeenFieldName.
                    bSeenEnabled = True
                    strSeenFieldName = "Interested"
                End If
                InterestedBox.Visible = True
            Else
                InterestedBox.Visible = False
            End If

            strTempResult = "" 'UserString1
            strTempResult = ReadIni("BS", "UserFields", "UserString1")
            If strTempResult <> "Failed" Then
                strResult = "UserString1"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserString1Label.Text = FieldValueArray(nFirstChar, nSecondChar)
                UserString1Label.Visible = True
                UserString1Box.Visible = True
            Else
                UserString1Label.Visible = False
                UserString1Box.Visible = False
            End If

            strTempResult = "" 'UserString2
            strTempResult = ReadIni("BS", "UserFields", "UserString2")
            If strTempResult <> "Failed" Then
                strResult = "UserString2"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserString2Label.Text = FieldValueArray(nFirstChar, nSecondChar)
                UserString2Label.Visible = True
                UserString2Box.Visible = True
            Else
                UserString2Label.Visible = False
                UserString2Box.Visible = False
            End If

            strTempResult = "" 'UserString3
            strTempResult = ReadIni("BS", "UserFields", "UserString3")
            If strTempResult <> "Failed" Then
                strResult = "UserString3"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserString3Label.Text = FieldValueArray(nFirstChar, nSecondChar)
                UserString3Label.Visible = True
                UserString3Box.Visible = True
            Else
                UserString3Label.Visible = False
                UserString3Box.Visible = False
            End If

            strTempResult = "" 'UserBool1
            strTempResult = ReadIni("BS", "UserFields", "UserBool1")
            If strTempResult <> "Failed" Then
                strResult = "UserBool1"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserBool1Box.Text = FieldValueArray(nFirstChar, nSecondChar)
                If UserBool1Box.Text = "Seen" Then
                    bSeenEnabled = True
                    strSeenFieldName = "UserBool1"
                End If
                UserBool1Box.Visible = True
            Else
                UserBool1Box.Visible = False
            End If

            strTempResult = "" 'UserBool2
            strTempResult = ReadIni("BS", "UserFields", "UserBool2")
            If strTempResult <> "Failed" Then
                strResult = "UserBool2"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserBool2Box.Text = FieldValueArray(nFirstChar, nSecondChar)
                If UserBool2Box.Text = "Seen" Then
                    bSeenEnabled = True
                    strSeenFieldName = "UserBool2"
                End If
                UserBool2Box.Visible = True
            Else
                UserBool2Box.Visible = False
            End If

            strTempResult = "" 'UserBool3
            strTempResult = ReadIni("BS", "UserFields", "UserBool3")
            If strTempResult <> "Failed" Then
                strResult = "UserBool3"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserBool3Box.Text = FieldValueArray(nFirstChar, nSecondChar)
                If UserBool3Box.Text = "Seen" Then
                    bSeenEnabled = True
                    strSeenFieldName = "UserBool3"
                End If
                UserBool3Box.Visible = True
            Else
                UserBool3Box.Visible = False
            End If

            strTempResult = "" 'UserInt1
            strTempResult = ReadIni("BS", "UserFields", "UserInt1")
            If strTempResult <> "Failed" Then
                strResult = "UserInt1"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserInt1Label.Text = FieldValueArray(nFirstChar, nSecondChar)
                UserInt1Label.Visible = True
                UserInt1Box.Visible = True
            Else
                UserInt1Label.Visible = False
                UserInt1Box.Visible = False
            End If

            strTempResult = "" 'UserInt2
            strTempResult = ReadIni("BS", "UserFields", "UserInt2")
            If strTempResult <> "Failed" Then
                strResult = "UserInt2"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserInt2Label.Text = FieldValueArray(nFirstChar, nSecondChar)
                UserInt2Label.Visible = True
                UserInt2Box.Visible = True
            Else
                UserInt2Label.Visible = False
                UserInt2Box.Visible = False
            End If

            strTempResult = "" 'UserInt3
            strTempResult = ReadIni("BS", "UserFields", "UserInt3")
            If strTempResult <> "Failed" Then
                strResult = "UserInt3"
                nCommaPos = strTempResult.IndexOf(",")
                nFirstChar = CInt(strTempResult.Substring(nCommaPos + 1, 1))
                nSecondChar = CInt(strTempResult.Substring(nCommaPos + 2, 1))
                FieldValueArray(nFirstChar, nSecondChar) = strTempResult.Substring(0, nCommaPos)
                UserInt3Label.Text = FieldValueArray(nFirstChar, nSecondChar)
                UserInt3Label.Visible = True
                UserInt3Box.Visible = True
            Else
                UserInt3Label.Visible = False
                UserInt3Box.Visible = False
            End If


        Catch
            ' Reached on the first entry that fails to parse. The message names no field, and no
            ' later field is processed.
            MsgLabel.Text = "Failure occurred establishing User Fields - check User Field Setup"
        End Try
    End Sub
    ''' <summary>
    ''' Both control flags are cleared before shutdown. ExitThread ends this thread's message loop,
    ''' and Application.Exit closes all forms.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        bAutoControl = False
        bBSIControl = False
        Application.ExitThread()
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Empties all three status lines. UserFieldSetUp and Import call it before they write new
    ''' status.
    ''' </summary>
    Public Sub ClearMessages()
        MsgLabel.Text = ""
        Msg2Label.Text = ""
        Msg3Label.Text = ""
    End Sub
    ''' <summary>
    ''' Copies the three status lines into module-level strings and pairs with ReStoreMessages. A
    ''' restore with no earlier store writes back whatever those strings already hold.
    ''' </summary>
    Public Sub StoreMessages()
        strMsgLabelStore = MsgLabel.Text
        strMsg2LabelStore = Msg2Label.Text
        strMsg3LabelStore = Msg3Label.Text
    End Sub
    Public Sub ReStoreMessages()
        MsgLabel.Text = strMsgLabelStore
        Msg2Label.Text = strMsg2LabelStore
        Msg3Label.Text = strMsg3LabelStore
    End Sub
    ''' <summary>
    ''' Each field is reset twice, once in its module-level variable and once in its on-form
    ''' control, so the two stay in step. Integer fields go to 0, while their boxes go to an empty
    ''' string rather than "0".
    ''' </summary>
    Public Sub ClearUserFields()
        'Clear User Fields before importing next set of data

        strPictureURL1 = ""
        PictureURL1Box.Text = ""
        strPictureURL2 = ""
        PictureURL2Box.Text = ""
        strPictureURL3 = ""
        PictureURL3Box.Text = ""
        strUserTag = ""
        UserTagBox.Text = ""
        strUserString1 = ""
        UserString1Box.Text = ""
        strUserString2 = ""
        UserString2Box.Text = ""
        strUserString3 = ""
        UserString3Box.Text = ""
        ' Checkbox fields reset both the Boolean and the box's Checked state to False.
        bInterested = False
        InterestedBox.Checked = False
        bUserBool1 = False
        UserBool1Box.Checked = False
        bUserBool2 = False
        UserBool2Box.Checked = False
        bUserBool3 = False
        UserBool3Box.Checked = False
        nUserInt1 = 0
        UserInt1Box.Text = ""
        nUserInt2 = 0
        UserInt2Box.Text = ""
        nUserInt3 = 0
        UserInt3Box.Text = ""
    End Sub
    ''' <summary>
    ''' Opens the setup dialog modally. This handler does not rerun UserFieldSetUp after the dialog
    ''' closes.
    ''' </summary>
    Private Sub UserFieldsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserFieldsToolStripMenuItem.Click
        UserFieldSetUpForm.ShowDialog()
    End Sub
    Private Sub OptionsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        OptionsForm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Disables the action buttons and menu items so nothing else starts while long work runs.
    ''' DoEvents lets the disabled state paint before the caller occupies the UI thread. StopButton
    ''' is not changed here.
    ''' </summary>
    Private Sub DisableButtons()
        GetButton.Enabled = False
        GASLoadButton.Enabled = False
        RegLookupButton.Enabled = False
        UpdateButton.Enabled = False
        ClearButton.Enabled = False
        DeleteButton.Enabled = False
        PopulateButton.Enabled = False
        CloseButton.Enabled = False
        StartButton.Enabled = False
        GenerateModeSGroupLogToolStripMenuItem.Enabled = False
        EMailModeSGroupLogToolStripMenuItem.Enabled = False
        GatwickLogToolStripMenuItem.Enabled = False
        GenerateLocalArrivalsLogToolStripMenuItem.Enabled = False
        BSILoadWithGASLookupToolStripMenuItem.Enabled = False
        BSILoadToolStripMenuItem.Enabled = False
        ICAOTypeFieldLoadToolStripMenuItem.Enabled = False
        ImportCSVToolStripMenuItem.Enabled = False
        DataBaseToolStripMenuItem.Enabled = False
        UserFieldsToolStripMenuItem.Enabled = False
        OptionsToolStripMenuItem.Enabled = False
        EMailToolStripMenuItem.Enabled = False
        DataCorrectionToolStripMenuItem.Enabled = False
        ResetCountriesToolStripMenuItem.Enabled = False
        DeleteAircraftTypesToolStripMenuItem.Enabled = False
        RegistrationICAOTypeCodeSplitToolStripMenuItem.Enabled = False
        EmptyFieldCorrectionToolStripMenuItem.Enabled = False
        DeleteSessionsToolStripMenuItem.Enabled = False
        ImportToolStripMenuItem.Enabled = False
        ExportToolStripMenuItem.Enabled = False
        BackupDatabaseToolStripMenuItem.Enabled = False
        Application.DoEvents()
    End Sub
    Private Sub EnableButtons()
        GetButton.Enabled = True
        GASLoadButton.Enabled = True
        RegLookupButton.Enabled = True
        UpdateButton.Enabled = True
        ClearButton.Enabled = True
        DeleteButton.Enabled = True
        PopulateButton.Enabled = True
        StartButton.Enabled = True
        CloseButton.Enabled = True
        ' StopButton is enabled here even though DisableButtons never disables it, so a
        ' Disable/Enable cycle can change its state.
        StopButton.Enabled = True
        GenerateModeSGroupLogToolStripMenuItem.Enabled = True
        EMailModeSGroupLogToolStripMenuItem.Enabled = True
        ' The two local-log items come back only when the GAS Functions LocalLog entry is exactly
        ' "1". Otherwise they stay disabled after a DisableButtons call.
        If ReadIni("GAS", "Functions", "LocalLog") = "1" Then
            GatwickLogToolStripMenuItem.Enabled = True
            GenerateLocalArrivalsLogToolStripMenuItem.Enabled = True
        End If
        BSILoadWithGASLookupToolStripMenuItem.Enabled = True
        BSILoadToolStripMenuItem.Enabled = True
        ICAOTypeFieldLoadToolStripMenuItem.Enabled = True
        ImportCSVToolStripMenuItem.Enabled = True
        DataBaseToolStripMenuItem.Enabled = True
        UserFieldsToolStripMenuItem.Enabled = True
        OptionsToolStripMenuItem.Enabled = True
        EMailToolStripMenuItem.Enabled = True
        DataCorrectionToolStripMenuItem.Enabled = True
        ResetCountriesToolStripMenuItem.Enabled = True
        DeleteAircraftTypesToolStripMenuItem.Enabled = True
        RegistrationICAOTypeCodeSplitToolStripMenuItem.Enabled = True
        EmptyFieldCorrectionToolStripMenuItem.Enabled = True
        DeleteSessionsToolStripMenuItem.Enabled = True
        ImportToolStripMenuItem.Enabled = True
        ExportToolStripMenuItem.Enabled = True
        BackupDatabaseToolStripMenuItem.Enabled = True
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Each line is expected as Code|Registration|ICAOType|Type|SerialNo|Operator|ICAOOperator. A
    ''' line whose code passes ValidateCode is matched against Aircraft by ModeS. A match is updated
    ''' only if the user allowed overwriting, and is otherwise counted as skipped; a new row is
    ''' inserted whenever the lookup block throws. Lines with invalid codes are counted as errors,
    ''' and the totals are shown at the end.
    ''' </summary>
    Public Sub Import()
        Dim dt As DateTime
        Dim i As Integer = 0
        Dim bCancelled As Boolean
        Dim dr As Data.DataRow
        Dim nImportedCount As Integer = 0
        Dim nUpdateCount As Integer = 0
        Dim nSkipCount As Integer = 0
        Dim nErrorCount As Integer = 0
        Dim nFileLength As Integer = 0
        Dim nPipePosition As Integer = 0
        Dim nCodeLength As Integer = 0
        Dim bUpdate As Boolean = False
        Dim mx As Integer = 0
        ' Msgtxt holds the result of each prompt, which is compared against vbYes.
        Dim Msgtxt As Object

        ' These module-level fields are reset once here. Each parsed line then assigns every one
        ' of them again, so values from one line do not carry into the next.
        strCode = ""
        strRegistration = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""
        strICAOOperator = ""
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 1
        ClearMessages()

        ' The connection string is pointed at BaseStation.sqb in the GAS database folder only
        ' while bPathSet is False; otherwise the connection string already set is used.
        If bPathSet = False Then SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb""" 'Database connection
        Msgtxt = MsgBox("Loading a Database may take a long time depending on how many Import records are being processed. Do you wish to continue?", vbYesNo, "Import")
        ' Answering No skips the whole import. Because bCancelled stays False, the summary still
        ' reports zero counts.
        If Msgtxt = vbYes Then
            Try
                ' A cancelled dialog blanks FileName, and the designer default name
                ' "OpenFileDialog3" is also treated as no choice. Either way the import is marked
                ' cancelled.
                If OpenFileDialog3.ShowDialog() <> DialogResult.OK Then OpenFileDialog3.FileName = ""
                If OpenFileDialog3.FileName <> "" And OpenFileDialog3.FileName <> "OpenFileDialog3" Then
                    FileOpen(6, OpenFileDialog3.FileName, OpenMode.Input)
                    ' The overwrite choice is asked once and applies to every matching line in the
                    ' file.
                    Msgtxt = MsgBox("If an imported record has the same Mode S Code as one which already exists on the Database, do you wish to overwrite the original?", vbYesNo, "Import")
                    If Msgtxt = vbYes Then bUpdate = True Else bUpdate = False

                    ' A line with fewer pipes puts its last field where it stands and leaves the
                    ' fields after it empty.
                    While Not EOF(6)
                        Dim fileline As String
                        strCode = ""
                        ' LineInput reads from channel 6, opened above, and the loop runs until
                        ' that channel reaches EOF.
                        fileline = LineInput(6)                         'Get the next line

                        ' Setting bCancelled here makes the final message read "Import cancelled" and
                        ' suppresses the counts, even when other lines were imported.
                        If fileline.IndexOf("|") <= -1 Then
                            'There appear to be no commas - wrong format
                            bCancelled = True
                            Msg2Label.Text = "Input File Format Error"
                        End If

                        nFileLength = fileline.Length
                        nPipePosition = fileline.IndexOf("|")
                        If nPipePosition > -1 Then
                            ' Example: "ABC123|G-ABCD|B738" gives strCode "ABC123" and leaves
                            ' "G-ABCD|B738" for the splits below. A line with no pipe leaves
                            ' strCode empty and the whole line still in fileline.
                            strCode = fileline.Substring(0, nPipePosition)
                            fileline = fileline.Substring(nPipePosition + 1, nFileLength - nPipePosition - 1)

                        End If

                        strCode = Replace(strCode, "O", "0")
                        strCode = Replace(strCode, "o", "0")
                        strCode = Replace(strCode, "I", "1")
                        ' ValidateCode reports through nCodeError, which decides whether the rest
                        ' of the line is parsed or the line is counted as an error.
                        ValidateCode(strCode, "")
                        If nCodeError = False Then
                            nCodeLength = nPipePosition
                            nFileLength = fileline.Length
                            nPipePosition = fileline.IndexOf("|")
                            If nPipePosition > -1 Then

                                ' Each field takes the text up to the next pipe, and the rest
                                ' moves on to the next field. When no pipe is left, the field
                                ' takes all that remains and fileline becomes empty, so every
                                ' later field comes out empty.
                                strRegistration = fileline.Substring(0, nPipePosition)
                                fileline = fileline.Substring(nPipePosition + 1, nFileLength - nPipePosition - 1)
                            Else
                                strRegistration = fileline
                                fileline = ""
                            End If

                            nCodeLength = nPipePosition
                            nFileLength = fileline.Length
                            nPipePosition = fileline.IndexOf("|")
                            If nPipePosition > -1 Then

                                strICAOType = fileline.Substring(0, nPipePosition)
                                fileline = fileline.Substring(nPipePosition + 1, nFileLength - nPipePosition - 1)
                            Else
                                strICAOType = fileline
                                fileline = ""
                            End If

                            nCodeLength = nPipePosition
                            nFileLength = fileline.Length
                            nPipePosition = fileline.IndexOf("|")
                            If nPipePosition > -1 Then

                                strType = fileline.Substring(0, nPipePosition)
                                fileline = fileline.Substring(nPipePosition + 1, nFileLength - nPipePosition - 1)
                            Else
                                strType = fileline
                                fileline = ""
                            End If

                            nCodeLength = nPipePosition
                            nFileLength = fileline.Length
                            nPipePosition = fileline.IndexOf("|")
                            If nPipePosition > -1 Then

                                strSerialNo = fileline.Substring(0, nPipePosition)
                                fileline = fileline.Substring(nPipePosition + 1, nFileLength - nPipePosition - 1)
                            Else
                                strSerialNo = fileline
                                fileline = ""
                            End If

                            nCodeLength = nPipePosition
                            nFileLength = fileline.Length
                            nPipePosition = fileline.IndexOf("|")
                            If nPipePosition > -1 Then

                                strOperator = fileline.Substring(0, nPipePosition)
                                fileline = fileline.Substring(nPipePosition + 1, nFileLength - nPipePosition - 1)
                            Else
                                strOperator = fileline
                                fileline = ""
                            End If

                            nCodeLength = nPipePosition
                            nFileLength = fileline.Length
                            ' The seventh field takes everything left, including any further
                            ' pipes.
                            strICAOOperator = fileline.Substring(0, nFileLength)

                            ' The progress text shows only the inserted count, not updates or
                            ' skips.
                            Msg2Label.Text = "Processing Code " & strCode & "  Imported Record # " & nImportedCount
                            Msg2Label.Refresh()


                            ' A blank code comes from a line with no pipe or one that starts with
                            ' a pipe. If ValidateCode accepts it, the line changes no row and no
                            ' count.
                            If strCode <> "" Then
                                Try
                                    dt = Date.Now
                                    ' The dataset is emptied and refilled with only the rows whose
                                    ' ModeS equals strCode. The adapter's Update below therefore
                                    ' sees only that code's rows, plus any row added in the Catch.
                                    BaseStation.Clear()
                                    sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = @ModeS)"
                                    sqliteSelectCommand1.Parameters.Clear()
                                    sqliteSelectCommand1.Parameters.AddWithValue("@ModeS", strCode)
                                    SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                                    ' GetRow supplies the row to change. The Catch below is the
                                    ' insert path and is entered whenever any statement in this
                                    ' Try throws, including one on the update path.
                                    AircraftRow = GetRow()
                                    If bUpdate Then
                                        ' On update, LastModified and ModeSCountry are always
                                        ' rewritten. The other columns change only when the
                                        ' imported field is non-empty, so blank fields keep their
                                        ' stored values.
                                        AircraftRow("LastModified") = dt
                                        GetCountry()
                                        AircraftRow("ModeSCountry") = strCountry
                                        If strRegistration <> "" Then AircraftRow("Registration") = strRegistration
                                        If strICAOType <> "" Then AircraftRow("ICAOTypeCode") = strICAOType
                                        If strType <> "" Then AircraftRow("Type") = strType
                                        If strSerialNo <> "" Then AircraftRow("SerialNo") = strSerialNo
                                        If strOperator <> "" Then AircraftRow("RegisteredOwners") = strOperator
                                        If strICAOOperator <> "" Then AircraftRow("OperatorFlagCode") = strICAOOperator
                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                        nUpdateCount += 1
                                    Else
                                        ' When overwriting was declined and nothing threw, the
                                        ' existing record is left as it is and counted as skipped.
                                        mx += 1
                                    End If


                                Catch

                                    ' The new row gets the same dt for FirstCreated and
                                    ' LastModified, and Interested plus UserBool1 to UserBool5 are
                                    ' set to False. Empty imported fields are left unassigned on
                                    ' the row.
                                    dr = BaseStation.Aircraft.NewRow()
                                    dr("FirstCreated") = dt
                                    dr("LastModified") = dt
                                    dr("ModeS") = strCode
                                    dr("Interested") = False
                                    If strRegistration <> "" Then dr("Registration") = strRegistration
                                    GetCountry()
                                    dr("ModeSCountry") = strCountry
                                    If strICAOType <> "" Then dr("ICAOTypeCode") = strICAOType
                                    If strType <> "" Then dr("Type") = strType
                                    If strSerialNo <> "" Then dr("SerialNo") = strSerialNo
                                    If strOperator <> "" Then dr("RegisteredOwners") = strOperator
                                    If strICAOOperator <> "" Then dr("OperatorFlagCode") = strICAOOperator

                                    dr("UserBool1") = False
                                    dr("UserBool2") = False
                                    dr("UserBool3") = False
                                    dr("UserBool4") = False
                                    dr("UserBool5") = False

                                    BaseStation.Aircraft.Rows.Add(dr)
                                    ' If this insert throws, the exception leaves the inner Try
                                    ' and ends the whole loop through the outer Catch.
                                    SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                    nImportedCount += 1
                                Finally
                                    ' MsgLabel is blanked after every processed code, whichever
                                    ' branch ran.
                                    MsgLabel.Text = ""
                                End Try
                            End If


                        Else
                            ' A line is counted here only when ValidateCode set nCodeError.
                            nErrorCount += 1

                        End If
                        ' DoEvents runs once per line, which keeps the window responsive and lets
                        ' the Msg2Label progress text show.
                        Application.DoEvents()
                    End While

                Else
                    ' Reached when no file was chosen.
                    bCancelled = True
                End If
            Catch    'Trap CANCEL clicked on DIALOG
                ' Err.Number and Err.Description describe the exception that stopped the loop, and
                ' strCode is the code of the line being processed at that moment.
                Msg3Label.Text = "Import stopped at Code " & strCode & " " & Err.Number & " " & Err.Description
            End Try
        End If
        ' An exception that escapes the loop ends the import at that line, shown in Msg3Label. Unless
        ' bCancelled was set, the counts reached so far are reported beside it.
        If bCancelled Then
            MsgLabel.Text = "Import cancelled"
        Else
            ' Example: 3 inserts, 2 updates and 1 skip read "3 Imported Records added to Database
            ' and 2 updated and 1 skipped".
            MsgLabel.Text = nImportedCount & " Imported Records added to Database and " & nUpdateCount & " updated and " & mx & " skipped"
            If nErrorCount <> 0 Then
                Msg2Label.Text = nErrorCount & " Records with invalid codes were not loaded."
            Else
                Msg2Label.Text = ""
            End If
        End If

        ' Channel 6 is closed here on every path out of the prompt, including when no file was
        ' opened.
        FileClose(6)
    End Sub

    Private Sub ImportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Import()
    End Sub

    ''' <summary>
    ''' Opens the data correction dialog modally. Nothing on this form is refreshed after it closes.
    ''' </summary>
    Private Sub DataCorrectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataCorrectionToolStripMenuItem.Click
        DataCorrectionForm.ShowDialog()
    End Sub

End Class
