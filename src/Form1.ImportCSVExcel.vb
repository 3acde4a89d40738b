Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads a CSV export line by line. For each valid code it updates the matching Aircraft row or
    ''' inserts a new one, then shows the totals. Each line is written on its own, with no single
    ''' transaction covering the file.
    ''' </summary>
    Private Sub ImportCSVExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportCSVExcelToolStripMenuItem.Click
        Dim ReportStartTime As DateTime
        Dim nCSVRecords As Integer = 0
        Dim isZero As Integer = 0
        Dim nComma As Integer
        Dim nLength As Integer
        Dim nRows As Integer = 0
        Dim nsbn As Long
        Dim nUpdated As Integer
        Dim nAdded As Integer
        Dim NewAircraftRow As DataRow
        Dim FirstCreated As String = ""
        Dim LastModified As String = ""
        Dim ModeS As String = ""
        Dim ModeSCountry As String = ""
        Dim strCountryISOName As String = ""
        Dim CurrentRegDate As String = ""
        Dim PreviousID As String = ""
        Dim FirstRegDate As String = ""
        Dim Manufacturer As String = ""
        Dim ICAOTypeCode As String = ""
        Dim PopularName As String = ""
        Dim GenericName As String = ""
        Dim AircraftClass As String = ""
        Dim Engines As String = ""
        Dim OwnershipStatus As String = ""
        Dim RegisteredOwners As String = ""
        Dim TotalHours As String = ""
        Dim YearBuilt As String = ""
        Dim CofACategory As String = ""
        Dim CofAExpiry As String = ""
        Dim UserNotes As String = ""
        Dim Interested As String = ""
        Dim UserTag As String = ""
        Dim InfoURL As String = ""
        Dim PictureURL1 As String = ""
        Dim PictureURL2 As String = ""
        Dim PictureURL3 As String = ""
        Dim UserBool1 As String = ""
        Dim UserBool2 As String = ""
        Dim UserBool3 As String = ""
        Dim UserBool4 As String = ""
        Dim UserBool5 As String = ""
        Dim UserString1 As String = ""
        Dim UserString2 As String = ""
        Dim UserString3 As String = ""
        Dim UserString4 As String = ""
        Dim UserString5 As String = ""
        Dim UserInt1 As String = ""
        Dim UserInt2 As String = ""
        Dim UserInt3 As String = ""
        Dim UserInt4 As String = ""
        Dim UserInt5 As String = ""
        Dim fields As String
        Dim nBadCode As Integer = 0
        Dim ncount As Integer = 0
        Dim bRetry As Boolean = False
        Dim bDbFailed As Boolean = False
        Dim icnt As Integer = 0
        Dim nLoaded As Integer = 0
        Dim qReq As Object
        ' The loop below tests this flag before it reads each line. Application.DoEvents runs
        ' between lines, so any event handler that sets it True during the load ends the loop
        ' after the current line. Every line handled before that point is already stored.
        bStopped = False

        ' strCode is set to ModeS right before each GetCountry call below, so this reset only
        ' matters until the first valid line. strRegistration and strType are cleared again at the
        ' top of every loop pass.
        strCode = ""
        strRegistration = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""

        ' The bar is put back to an empty 0 to 100 range at the start of each import.
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100

        ' Both calls come before the confirmation prompt, so the labels and user fields are
        ' cleared even when the user answers No.
        ClearMessages()
        ClearUserFields()

        ' The database path is built from the ini file only when it has not already been set. The
        ' ini value is joined directly to BaseStation.sqb, so it must end with a path separator,
        ' as in C:\Data\. The whole path is wrapped in double quotes so a folder name with spaces
        ' stays one data source value.
        If bPathSet = False Then
            SqLiteConnection1.ConnectionString = "data source=" & ChrW(&H22) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & ChrW(&H22)
        End If

        ' The prompt comes before the file dialog, so answering No skips the dialog and goes
        ' straight to the cancelled message at the end. qReq is declared As Object, so the test
        ' below compares the returned MsgBoxResult value.
        qReq = MsgBox("This operation loads data created by the Reporter export function. Loading a Database may take a long time depending on how many CSV records are being processed and your computer configuration. Do you wish to continue?", MsgBoxStyle.YesNo, "CSV Load")

        ' MsgBox returns a MsgBoxResult, and only Yes starts the load.
        If qReq = MsgBoxResult.Yes Then

            ' Buttons stay disabled for the whole load. The Try below catches every error raised
            ' inside it, so the re-enable at the end is reached.
            DisableButtons()

            ' The Catch that closes this Try has no filter. It receives any DataException thrown
            ' when busy retries give up or an update retry fails, because those paths set
            ' bDbFailed first. It also receives any error raised inside the add branch, such as a
            ' failed Int64 conversion, and any error from opening or reading the file.
            Try


                ' A cancel blanks the file name. A blank name, or one still equal to the dialog's
                ' own name, is treated as cancelled.
                If OpenFileDialog3.ShowDialog() <> DialogResult.OK Then OpenFileDialog3.FileName = ""
                ' Repainting as soon as the dialog closes redraws the part of the form it covered,
                ' before the long loop keeps the UI thread busy.
                Me.Refresh()

                ' Or evaluates both tests. If either name matches, file 6 is never opened and the
                ' cancelled message is shown instead.
                If Not (OpenFileDialog3.FileName = "" Or OpenFileDialog3.FileName = "OpenFileDialog3") Then

                    ' File number 6 is shared by LineInput, EOF and FileClose below, so it must
                    ' not be opened elsewhere while the load runs.
                    FileOpen(6, OpenFileDialog3.FileName, OpenMode.Input)

                    ' Each line is one aircraft and is written before the next line is read, so an
                    ' error part way through leaves all earlier lines stored.
                    Do While (Not EOF(6)) And (Not bStopped)
                        ' Every per-line field is reset here, so a column missing from a short
                        ' line stays blank instead of keeping the previous line's value.
                        ' strRegistration, strType, strSerialNo, strStatus, strDeRegDate and
                        ' strMTOW are form-level and are reset here as well.
                        strRegistration = ""
                        strType = ""
                        strSerialNo = ""
                        strStatus = ""
                        strDeRegDate = ""
                        strMTOW = ""
                        FirstCreated = ""
                        LastModified = ""
                        ModeS = ""
                        ModeSCountry = ""
                        strCountryISOName = ""
                        CurrentRegDate = ""
                        PreviousID = ""
                        FirstRegDate = ""
                        Manufacturer = ""
                        ICAOTypeCode = ""
                        PopularName = ""
                        GenericName = ""
                        AircraftClass = ""
                        Engines = ""
                        OwnershipStatus = ""
                        RegisteredOwners = ""
                        TotalHours = ""
                        YearBuilt = ""
                        CofACategory = ""
                        CofAExpiry = ""
                        UserNotes = ""
                        Interested = ""
                        UserTag = ""
                        InfoURL = ""
                        PictureURL1 = ""
                        PictureURL2 = ""
                        PictureURL3 = ""
                        UserBool1 = ""
                        UserBool2 = ""
                        UserBool3 = ""
                        UserBool4 = ""
                        UserBool5 = ""
                        UserString1 = ""
                        UserString2 = ""
                        UserString3 = ""
                        UserString4 = ""
                        UserString5 = ""
                        UserInt1 = ""
                        UserInt2 = ""
                        UserInt3 = ""
                        UserInt4 = ""
                        UserInt5 = ""

                        ' LineInput returns one line without its line break. The parse below takes
                        ' columns by position only, so the export's column order is fixed. A
                        ' column added or removed upstream shifts every later value into the wrong
                        ' field.
                        fields = LineInput(6)

                        ' Blank lines are skipped and not counted. So is any line containing the
                        ' text AircraftID, such as a header naming the columns; the match can be
                        ' anywhere in the line.
                        If (fields <> "" And fields.IndexOf("AircraftID") < 0) Then

                            ' Counts every line that passes the test, including lines later
                            ' rejected as invalid codes. It equals nAdded + nUpdated + nBadCode
                            ' when the load completes.
                            nCSVRecords = nCSVRecords + 1

                            ' Each column is parsed the same way: take the text before the next
                            ' comma, then keep only what follows it. Example: "12,AB,CD" has
                            ' length 8 and its comma at 2, so the field is "12" and Substring(3,
                            ' 5) leaves "AB,CD". If no comma remains, the field keeps its blank
                            ' default and the text is left as it is. Splitting happens on every
                            ' comma with no quote handling, so a comma inside a value ends that
                            ' field early.
                            nLength = fields.Length
                            ' This is column 1. The code expects 49 columns in a fixed order, each
                            ' followed by a comma, so a complete line holds at least 49 commas.
                            ' With k commas only the first k columns are read, and the text after
                            ' the last comma is dropped.
                            nComma = fields.IndexOf(",")                            'Aircraft ID

                            ' nComma is -1 only when the line holds no comma at all. Then nothing
                            ' is removed from fields, every later column also finds no comma, and
                            ' ModeS stays blank.
                            If nComma > -1 Then
                                ' CLng raises an error on a non-numeric ID, and the outer handler
                                ' then ends the whole load. Header lines were skipped above, so
                                ' only data rows reach this conversion.
                                nsbn = CLng(fields.Substring(0, nComma))
                                fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                            End If

                            isZero = nComma
                            nLength = fields.Length
                            nComma = fields.IndexOf(",")
                            If nComma > -1 Then
                                ' This is column 2. FirstCreated is used only when a new row is
                                ' built. The update path never writes it, so the creation time of
                                ' a stored row is kept.
                                FirstCreated = fields.Substring(0, nComma)
                                ' When the comma is the last character, the remaining text becomes
                                ' empty. For example, "12," has nLength 3 and nComma 2, so
                                ' Substring(3, 0) returns "". Every later IndexOf then gives -1
                                ' and all later columns stay blank.
                                fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                            End If

                            isZero = nComma
                            nLength = fields.Length
                            nComma = fields.IndexOf(",")
                            If nComma > -1 Then
                                LastModified = fields.Substring(0, nComma)
                                fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                            End If

                            isZero = nComma
                            nLength = fields.Length
                            nComma = fields.IndexOf(",")
                            If nComma > -1 Then
                                ' This is column 4. A short line can leave it blank. For example,
                                ' "5,a,b,4CA123" has three commas, so AircraftID, FirstCreated and
                                ' LastModified are read. The text after the third comma has no
                                ' comma after it, so ModeS stays blank, and the blank value is
                                ' what gets validated.
                                ModeS = fields.Substring(0, nComma)
                                fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                            End If

                            ' These replacements run before ValidateCode, so the corrected code is
                            ' what gets validated and matched. For example, "4O1A2B" becomes
                            ' "401A2B".
                            ModeS = Replace(ModeS, "O", "0")            'Stops Join error due to O vs 0
                            ' Replace compares case-sensitively here, so the upper-case and the
                            ' lower-case letter O each need their own call.
                            ModeS = Replace(ModeS, "o", "0")            'Stops Join error due to o vs 0
                            ModeS = Replace(ModeS, "I", "1")            'Stops Join error due to I vs 1

                            ' nCodeError is read right after this call. Only when it is False are
                            ' the remaining columns parsed and the record written; otherwise the
                            ' line is counted as an invalid code.
                            ValidateCode(ModeS, "")

                            ' The values parsed so far for a rejected line are cleared at the top
                            ' of the next pass, so none of them reach the following record.
                            If nCodeError = False Then
                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 5, the first column that is read only for
                                    ' codes that passed ValidateCode.
                                    ModeSCountry = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 6. Its value is stored in the Country column,
                                    ' not in ModeSCountry.
                                    strCountryISOName = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 7. Values are not trimmed, so a cell that
                                    ' holds only spaces counts as non-blank and overwrites the
                                    ' stored registration in the update path.
                                    strRegistration = fields.Substring(0, nComma)
                                    ' Double quotes are stripped from Registration and PreviousID
                                    ' only; every other field is stored with any quotes it had.
                                    strRegistration = strRegistration.Replace(ChrW(&H22), "")
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 8. Date columns are copied as the text in the
                                    ' file, and no date parsing takes place in this method.
                                    CurrentRegDate = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 9. As with Registration, the quotes are
                                    ' stripped only when a comma follows the value, because
                                    ' otherwise the whole block is skipped and PreviousID stays
                                    ' blank.
                                    PreviousID = fields.Substring(0, nComma)
                                    PreviousID = PreviousID.Replace(ChrW(&H22), "")

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 10.
                                    FirstRegDate = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 11. strStatus is form-level, and the value it
                                    ' gets here is written to the Status column.
                                    strStatus = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 12.
                                    strDeRegDate = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 13. Columns 13 to 22 follow in the order of
                                    ' the blocks below, up to RegisteredOwners.
                                    Manufacturer = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ICAOTypeCode = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 15. strType is form-level and is written to
                                    ' the Type column.
                                    strType = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 16.
                                    strSerialNo = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    PopularName = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    GenericName = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    AircraftClass = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 20. Engines is kept as text like the columns
                                    ' around it.
                                    Engines = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    OwnershipStatus = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 22. For example, an unquoted owner cell
                                    ' written as A, B puts "A" here and " B" into strMTOW. Every
                                    ' later column then moves one place, and UserInt5 gets the
                                    ' value meant for UserInt4.
                                    RegisteredOwners = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 23. strMTOW is form-level and is written to
                                    ' the MTOW column.
                                    strMTOW = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 24.
                                    TotalHours = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 25. Columns 26 and 27 follow for the
                                    ' certificate values.
                                    YearBuilt = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    CofACategory = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    CofAExpiry = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 28. Free text in notes is the most likely
                                    ' place for a comma, and any comma here shifts every later
                                    ' column.
                                    UserNotes = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 29. The raw text is kept here and mapped to 0
                                    ' or -1 only when the row is written. For example, a cell of 1
                                    ' or yes ends up as 0.
                                    Interested = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 30. InfoURL and the three picture URLs follow
                                    ' as columns 31 to 34.
                                    UserTag = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    InfoURL = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 32. Each picture URL is written only when it
                                    ' is non-blank, so a blank cell never removes a stored link.
                                    PictureURL1 = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    PictureURL2 = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    PictureURL3 = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then

                                    ' This is column 35, the first of five flag columns. The blank
                                    ' test only guards the assignment. A blank cell leaves the
                                    ' value at its blank default, and the Select that writes the
                                    ' row maps a blank to 0.
                                    If fields.Substring(0, nComma) <> "" Then
                                        UserBool1 = fields.Substring(0, nComma)
                                    End If

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    If fields.Substring(0, nComma) <> "" Then
                                        UserBool2 = fields.Substring(0, nComma)
                                    End If

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    If fields.Substring(0, nComma) <> "" Then
                                        UserBool3 = fields.Substring(0, nComma)
                                    End If

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    If fields.Substring(0, nComma) <> "" Then
                                        UserBool4 = fields.Substring(0, nComma)
                                    End If

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    If fields.Substring(0, nComma) <> "" Then
                                        UserBool5 = fields.Substring(0, nComma)
                                    End If

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 40, the first of five user text columns,
                                    ' which are written only when non-blank.
                                    UserString1 = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    UserString2 = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    UserString3 = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    UserString4 = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    UserString5 = fields.Substring(0, nComma)
                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    ' This is column 45, the first of five integer columns. A
                                    ' blank cell stays blank and the Int64 write is then skipped.
                                    ' Any other text is kept as it is and is converted only when
                                    ' the row is written.
                                    If fields.Substring(0, nComma) = "" Then
                                        UserInt1 = ""
                                    Else
                                        UserInt1 = fields.Substring(0, nComma)
                                    End If

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    If fields.Substring(0, nComma) = "" Then
                                        UserInt2 = ""
                                    Else
                                        UserInt2 = fields.Substring(0, nComma)
                                    End If

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    If fields.Substring(0, nComma) = "" Then
                                        UserInt3 = ""
                                    Else
                                        UserInt3 = fields.Substring(0, nComma)
                                    End If

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    If fields.Substring(0, nComma) = "" Then
                                        UserInt4 = ""
                                    Else
                                        UserInt4 = fields.Substring(0, nComma)
                                    End If

                                    fields = fields.Substring(nComma + 1, nLength - nComma - 1)
                                End If

                                isZero = nComma
                                nLength = fields.Length
                                ' UserInt5 is the last column and is read only when a comma
                                ' follows it. If the line ends straight after the value, UserInt5
                                ' stays blank. Anything after that comma is ignored.
                                nComma = fields.IndexOf(",")
                                If nComma > -1 Then
                                    If fields.Substring(0, nComma) = "" Then
                                        UserInt5 = ""
                                    Else
                                        UserInt5 = fields.Substring(0, nComma)
                                    End If

                                End If

                                ' Everything from here to the Catch is the update path for a code
                                ' already stored. Any exception raised in this block, except a
                                ' read or update whose retries failed, goes to the Catch, which
                                ' builds a new row for this code and counts it as added. That
                                ' includes errors from any call, assignment or conversion below.
                                ' Inside the block, only a busy error on the first Fill or Update
                                ' is handled; any other error on that first attempt also goes to
                                ' the Catch.
                                Try


                                    ' Set first inside the Try, so it already holds a value
                                    ' whenever the add branch runs. Each record gets its own time,
                                    ' so LastModified varies slightly across one import.
                                    ReportStartTime = DateTime.Now()

                                    ' The dataset is emptied before each select, so the table
                                    ' holds only the rows fetched for this code. Rows from earlier
                                    ' lines are therefore never sent again by the Update calls.
                                    BaseStation.Clear()
                                    ' The select text is the same for every line. Only the @ModeS
                                    ' value changes.
                                    sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = @ModeS)"
                                    ' The same command is reused for every line, so the previous
                                    ' @ModeS parameter is removed before the new one is added. The
                                    ' code is passed as a parameter, not placed in the SQL text.
                                    sqliteSelectCommand1.Parameters.Clear()
                                    ' The bound value is the code after the letter replacements,
                                    ' so the match uses the corrected text, not the text as it
                                    ' appeared in the file.
                                    sqliteSelectCommand1.Parameters.AddWithValue("@ModeS", ModeS)
                                    Try
                                        ' Fill adds the matched rows to Aircraft, which was
                                        ' emptied just above. When no row matches, the table stays
                                        ' empty, and GetRow below is the next step that reads it.
                                        SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                                    Catch When Err.Number = 5
                                        bRetry = True             'Database Busy
                                        ' The label's text is saved in strMsgStore before the
                                        ' retry notice replaces it. The notice is then overwritten
                                        ' by the progress text when this line finishes.
                                        strMsgStore = Msg2Label.Text
                                        Msg2Label.Text = "CS1 Database unavailable - Retrying"
                                        ' icnt starts at zero for each retry episode, so a busy
                                        ' spell on one line does not use up the retry budget of a
                                        ' later line.
                                        icnt = 0
                                        ' The first busy error enters this loop, and each further
                                        ' busy error adds one to icnt. The loop gives up once icnt
                                        ' exceeds nRetryCount. With nRetryCount = 3 that is the
                                        ' first attempt plus 4 retries, so the select runs at most
                                        ' 5 times.
                                        Do While bRetry
                                            Try
                                                ' The flag is cleared before each attempt, so a
                                                ' successful Fill ends the loop. Only the busy
                                                ' handler sets it True again. There is no pause
                                                ' between attempts, so the retries run back to back.
                                                bRetry = False
                                                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                                            Catch When Err.Number = 5
                                                bRetry = True
                                                icnt = icnt + 1
                                                If icnt > nRetryCount Then
                                                    MsgLabel.Text = "CS2 DB Read failed - Database unavailable"
                                                    ' bDbFailed is set before the throw, so the When Not
                                                    ' bDbFailed filter on the enclosing Catch turns the
                                                    ' exception away. A code whose stored row could not
                                                    ' be read is therefore not inserted; the exception
                                                    ' reaches the outer handler and the load ends.
                                                    bDbFailed = True
                                                    Throw New DataException(MsgLabel.Text)
                                                End If

                                            Catch ex As Exception

                                                ' A non-busy error on a retry is shown but not
                                                ' rethrown. bRetry was set False at the start of
                                                ' that attempt, so the loop ends and processing
                                                ' continues with whatever the table holds.
                                                MsgLabel.Text = "CS3 Read Error " + CStr(Err.Number) + " " + Err.Description

                                            End Try
                                        Loop

                                    End Try

                                    ' AircraftRow is a form-level field that holds the row GetRow
                                    ' returns. Every column write below changes that row in place,
                                    ' and Update then sends it as a modified row. Columns that are
                                    ' not written keep the values just read from the database.
                                    AircraftRow = GetRow()

                                    ' This is written on every update, so each code in the file is
                                    ' stamped with the time it was processed, even when no other
                                    ' column changes.
                                    AircraftRow.Item("LastModified") = ReportStartTime              'Always the report date of output

                                    ' In the update path a non-blank country code from the CSV is
                                    ' kept; only a blank one is derived again from the code. New
                                    ' rows always take the derived value.
                                    If ModeSCountry <> "" Then
                                        AircraftRow.Item("ModeSCountry") = ModeSCountry             'Always the CSV output
                                    Else
                                        strCode = ModeS
                                        ' strCode is set to the corrected code right before
                                        ' GetCountry, and the country is then read from
                                        ' strCountry. The add branch uses the same sequence.
                                        GetCountry()
                                        AircraftRow.Item("ModeSCountry") = strCountry
                                    End If

                                    ' From here on, text columns are overwritten only by non-blank
                                    ' CSV values, so a blank cell never clears a stored value.
                                    If strCountryISOName <> "" Then
                                        AircraftRow.Item("Country") = strCountryISOName             'Add or update if non blank
                                    End If                                                          'Else leave existing value

                                    If strRegistration <> "" Then
                                        AircraftRow.Item("Registration") = strRegistration
                                    End If

                                    If CurrentRegDate <> "" Then
                                        AircraftRow.Item("CurrentRegDate") = CurrentRegDate
                                    End If

                                    If PreviousID <> "" Then
                                        AircraftRow.Item("PreviousID") = PreviousID
                                    End If

                                    If FirstRegDate <> "" Then
                                        AircraftRow.Item("FirstRegDate") = FirstRegDate
                                    End If
                                    If strStatus <> "" Then
                                        AircraftRow.Item("Status") = strStatus
                                    End If
                                    If strDeRegDate <> "" Then
                                        AircraftRow.Item("DeRegDate") = strDeRegDate
                                    End If

                                    If Manufacturer <> "" Then
                                        AircraftRow.Item("Manufacturer") = Manufacturer
                                    End If

                                    If ICAOTypeCode <> "" Then
                                        AircraftRow.Item("ICAOTypeCode") = ICAOTypeCode
                                    End If

                                    If strType <> "" Then
                                        AircraftRow.Item("Type") = strType
                                    End If

                                    If strSerialNo <> "" Then
                                        AircraftRow.Item("SerialNo") = strSerialNo
                                    End If

                                    If PopularName <> "" Then
                                        AircraftRow.Item("PopularName") = PopularName
                                    End If

                                    If GenericName <> "" Then
                                        AircraftRow.Item("GenericName") = GenericName
                                    End If

                                    If AircraftClass <> "" Then
                                        AircraftRow.Item("AircraftClass") = AircraftClass
                                    End If

                                    If Engines <> "" Then
                                        AircraftRow.Item("Engines") = Engines
                                    End If

                                    If OwnershipStatus <> "" Then
                                        AircraftRow.Item("OwnershipStatus") = OwnershipStatus
                                    End If

                                    If RegisteredOwners <> "" Then
                                        AircraftRow.Item("RegisteredOwners") = RegisteredOwners
                                    End If

                                    If strMTOW <> "" Then
                                        AircraftRow.Item("MTOW") = strMTOW
                                    End If

                                    If TotalHours <> "" Then
                                        ' MTOW, TotalHours and YearBuilt are written as the text
                                        ' read from the file. Unlike the five UserInt columns,
                                        ' they get no numeric conversion in this method, so a
                                        ' non-numeric value here does not send the line to the add
                                        ' branch.
                                        AircraftRow.Item("TotalHours") = TotalHours
                                    End If

                                    If YearBuilt <> "" Then
                                        AircraftRow.Item("YearBuilt") = YearBuilt
                                    End If

                                    If CofACategory <> "" Then
                                        AircraftRow.Item("CofACategory") = CofACategory
                                    End If

                                    If CofAExpiry <> "" Then
                                        AircraftRow.Item("CofAExpiry") = CofAExpiry
                                    End If

                                    If UserNotes <> "" Then
                                        AircraftRow.Item("UserNotes") = UserNotes
                                    End If

                                    ' The flag columns are always written, unlike the text
                                    ' columns, so a blank cell clears a flag that was set. "",
                                    ' "0", "False" and any unrecognised text give 0; only "-1" and
                                    ' "True" give -1. The match is case-sensitive, so "true" gives
                                    ' 0.
                                    Select Case Interested
                                        Case ""
                                            AircraftRow.Item("Interested") = 0
                                        Case "0"
                                            AircraftRow.Item("Interested") = 0
                                        Case "False"
                                            AircraftRow.Item("Interested") = 0
                                        Case "-1"
                                            AircraftRow.Item("Interested") = -1
                                        Case "True"
                                            AircraftRow.Item("Interested") = -1
                                        Case Else
                                            AircraftRow.Item("Interested") = 0
                                    End Select

                                    If UserTag <> "" Then
                                        AircraftRow.Item("UserTag") = UserTag
                                    End If

                                    If InfoURL <> "" Then
                                        AircraftRow.Item("InfoURL") = InfoURL
                                    End If

                                    If PictureURL1 <> "" Then
                                        AircraftRow.Item("PictureURL1") = PictureURL1
                                    End If

                                    If PictureURL2 <> "" Then
                                        AircraftRow.Item("PictureURL2") = PictureURL2
                                    End If

                                    If PictureURL3 <> "" Then
                                        AircraftRow.Item("PictureURL3") = PictureURL3
                                    End If

                                    ' UserBool1 to UserBool5 use the same mapping as Interested
                                    ' and are written on every update. A flag column missing from
                                    ' a short line stays blank after the reset at the top of the
                                    ' loop, so it clears the stored flag to 0.
                                    Select Case UserBool1
                                        Case ""
                                            AircraftRow.Item("UserBool1") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool1") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool1") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool1") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool1") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool1") = 0
                                    End Select

                                    Select Case UserBool2
                                        Case ""
                                            AircraftRow.Item("UserBool2") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool2") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool2") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool2") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool2") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool2") = 0
                                    End Select

                                    Select Case UserBool3
                                        Case ""
                                            AircraftRow.Item("UserBool3") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool3") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool3") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool3") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool3") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool3") = 0
                                    End Select

                                    Select Case UserBool4
                                        Case ""
                                            AircraftRow.Item("UserBool4") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool4") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool4") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool4") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool4") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool4") = 0
                                    End Select

                                    Select Case UserBool5
                                        Case ""
                                            AircraftRow.Item("UserBool5") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool5") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool5") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool5") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool5") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool5") = 0
                                    End Select

                                    If UserString1 <> "" Then
                                        AircraftRow.Item("UserString1") = UserString1
                                    End If

                                    If UserString2 <> "" Then
                                        AircraftRow.Item("UserString2") = UserString2
                                    End If

                                    If UserString3 <> "" Then
                                        AircraftRow.Item("UserString3") = UserString3
                                    End If

                                    If UserString4 <> "" Then
                                        AircraftRow.Item("UserString4") = UserString4
                                    End If

                                    If UserString5 <> "" Then
                                        AircraftRow.Item("UserString5") = UserString5
                                    End If

                                    ' Convert.ToInt64 raises FormatException on non-numeric text
                                    ' and OverflowException outside the Int64 range. A bad value
                                    ' here sends the record to the add branch, where the same
                                    ' conversion fails again and reaches the outer handler, so the
                                    ' whole load ends.
                                    If UserInt1 <> "" Then
                                        AircraftRow.Item("UserInt1") = Convert.ToInt64(UserInt1)
                                    End If

                                    If UserInt2 <> "" Then
                                        AircraftRow.Item("UserInt2") = Convert.ToInt64(UserInt2)
                                    End If

                                    If UserInt3 <> "" Then
                                        AircraftRow.Item("UserInt3") = Convert.ToInt64(UserInt3)
                                    End If

                                    If UserInt4 <> "" Then
                                        AircraftRow.Item("UserInt4") = Convert.ToInt64(UserInt4)
                                    End If

                                    If UserInt5 <> "" Then
                                        AircraftRow.Item("UserInt5") = Convert.ToInt64(UserInt5)
                                    End If

                                    Try

                                        ' The same busy-retry rule as for the select applies: at
                                        ' most nRetryCount + 2 attempts in all.
                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)

                                    Catch When Err.Number = 5      'Database busy
                                        bRetry = True
                                        strMsgStore = Msg2Label.Text
                                        ' The CS4 label marks an update retry, so it can be told
                                        ' apart from CS1 for the select and CS7 for the insert.
                                        Msg2Label.Text = "CS4 Database unavailable - Retrying"
                                        icnt = 0
                                        Do While bRetry
                                            Try
                                                ' This follows the read-retry pattern. The flag is
                                                ' cleared first, so a successful Update ends the
                                                ' loop.
                                                bRetry = False
                                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                            Catch When Err.Number = 5
                                                bRetry = True
                                                icnt = icnt + 1
                                                ' icnt counts only the busy failures inside the
                                                ' loop. The first busy error, which opened the loop,
                                                ' is not counted.
                                                If icnt > nRetryCount Then
                                                    MsgLabel.Text = "CS5 DB Update failed - Database unavailable"
                                                    ' Setting bDbFailed before the throw makes the
                                                    ' enclosing Catch filter reject this exception, so a
                                                    ' stored code that could not be updated is not then
                                                    ' inserted as a new row.
                                                    bDbFailed = True
                                                    Throw New DataException(MsgLabel.Text)
                                                End If
                                            Catch ex As Exception

                                                ' Unlike CS3 on the read side, a non-busy error
                                                ' during an update retry is not absorbed. bDbFailed
                                                ' is set and the error is rethrown with the original
                                                ' as its inner exception, so the add branch is
                                                ' skipped and the load ends at this line.
                                                MsgLabel.Text = "CS6 Update Error " + CStr(Err.Number) + " " + Err.Description
                                                bDbFailed = True
                                                Throw New DataException(MsgLabel.Text, ex)

                                            End Try
                                        Loop

                                    End Try

                                    ' Counted once the block above completes. If the update
                                    ' retries gave up or showed an error, those handlers end the
                                    ' load instead, so the record is not counted.
                                    nUpdated = nUpdated + 1

                                Catch When Not bDbFailed

                                    'Add record
                                    NewAircraftRow = BaseStation.Aircraft.NewRow                   'create a new row
                                    'Continueally update the row with new data

                                    If FirstCreated <> "" Then
                                        ' FirstCreated holds the column 2 text from the file and
                                        ' is written as it stands, with no date parsing.
                                        NewAircraftRow.Item("FirstCreated") = FirstCreated
                                    Else
                                        ' A new row takes FirstCreated from the CSV when given,
                                        ' otherwise the time this record was processed.
                                        NewAircraftRow.Item("FirstCreated") = ReportStartTime
                                    End If
                                    ' When the file gives no FirstCreated, both times come from
                                    ' the same ReportStartTime, so the new row's created and
                                    ' modified times are equal.
                                    NewAircraftRow.Item("LastModified") = ReportStartTime                 'Always the report data of output

                                    ' ModeS is the column the select matches on, so a later import
                                    ' of the same code finds this row and updates it.
                                    NewAircraftRow.Item("ModeS") = ModeS

                                    ' For new rows the country always comes from the code, so a
                                    ' ModeSCountry value in the CSV is not used here.
                                    strCode = ModeS
                                    GetCountry()
                                    NewAircraftRow.Item("ModeSCountry") = strCountry               'Always the output from above

                                    If strCountryISOName <> "" Then
                                        ' A blank ISO name leaves Country unset on the new row, in
                                        ' line with the rule that a blank cell never writes a text
                                        ' column.
                                        NewAircraftRow.Item("Country") = strCountryISOName
                                    End If

                                    ' For new rows a blank cell leaves the column unset rather
                                    ' than writing an empty string.
                                    If strRegistration <> "" Then
                                        NewAircraftRow.Item("Registration") = strRegistration
                                    End If

                                    If CurrentRegDate <> "" Then
                                        NewAircraftRow.Item("CurrentRegDate") = CurrentRegDate
                                    End If

                                    If PreviousID <> "" Then
                                        NewAircraftRow.Item("PreviousID") = PreviousID
                                    End If

                                    If FirstRegDate <> "" Then
                                        NewAircraftRow.Item("FirstRegDate") = FirstRegDate
                                    End If

                                    If strStatus <> "" Then
                                        NewAircraftRow.Item("Status") = strStatus
                                    End If

                                    If strDeRegDate <> "" Then
                                        NewAircraftRow.Item("DeRegDate") = strDeRegDate
                                    End If

                                    If Manufacturer <> "" Then
                                        NewAircraftRow.Item("Manufacturer") = Manufacturer
                                    End If

                                    If ICAOTypeCode <> "" Then
                                        NewAircraftRow.Item("ICAOTypeCode") = ICAOTypeCode
                                    End If

                                    If strType <> "" Then
                                        NewAircraftRow.Item("Type") = strType
                                    End If

                                    If strSerialNo <> "" Then
                                        NewAircraftRow.Item("SerialNo") = strSerialNo
                                    End If

                                    If PopularName <> "" Then
                                        NewAircraftRow.Item("PopularName") = PopularName
                                    End If

                                    If GenericName <> "" Then
                                        NewAircraftRow.Item("GenericName") = GenericName
                                    End If

                                    If AircraftClass <> "" Then
                                        NewAircraftRow.Item("AircraftClass") = AircraftClass
                                    End If

                                    If Engines <> "" Then
                                        NewAircraftRow.Item("Engines") = Engines
                                    End If

                                    If OwnershipStatus <> "" Then
                                        NewAircraftRow.Item("OwnershipStatus") = OwnershipStatus
                                    End If

                                    If RegisteredOwners <> "" Then
                                        NewAircraftRow.Item("RegisteredOwners") = RegisteredOwners
                                    End If

                                    If strMTOW <> "" Then
                                        NewAircraftRow.Item("MTOW") = strMTOW
                                    End If

                                    If TotalHours <> "" Then
                                        NewAircraftRow.Item("TotalHours") = TotalHours
                                    End If

                                    If YearBuilt <> "" Then
                                        NewAircraftRow.Item("YearBuilt") = YearBuilt
                                    End If

                                    If CofACategory <> "" Then
                                        NewAircraftRow.Item("CofACategory") = CofACategory
                                    End If

                                    If CofAExpiry <> "" Then
                                        NewAircraftRow.Item("CofAExpiry") = CofAExpiry
                                    End If

                                    If UserNotes <> "" Then
                                        NewAircraftRow.Item("UserNotes") = UserNotes
                                    End If

                                    ' New rows use the same flag rule as updates: only "-1" and
                                    ' "True" give -1.
                                    Select Case Interested
                                        Case ""
                                            NewAircraftRow.Item("Interested") = 0
                                        Case "0"
                                            NewAircraftRow.Item("Interested") = 0
                                        Case "False"
                                            NewAircraftRow.Item("Interested") = 0
                                        Case "-1"
                                            NewAircraftRow.Item("Interested") = -1
                                        Case "True"
                                            NewAircraftRow.Item("Interested") = -1
                                        Case Else
                                            NewAircraftRow.Item("Interested") = 0
                                    End Select

                                    If UserTag <> "" Then
                                        NewAircraftRow.Item("UserTag") = UserTag
                                    End If

                                    If InfoURL <> "" Then
                                        NewAircraftRow.Item("InfoURL") = InfoURL
                                    End If

                                    If PictureURL1 <> "" Then
                                        NewAircraftRow.Item("PictureURL1") = PictureURL1
                                    End If

                                    If PictureURL2 <> "" Then
                                        NewAircraftRow.Item("PictureURL2") = PictureURL2
                                    End If

                                    If PictureURL3 <> "" Then
                                        NewAircraftRow.Item("PictureURL3") = PictureURL3
                                    End If

                                    Select Case UserBool1
                                        Case ""
                                            ' The five user flags use the same mapping as in the
                                            ' update path. Each Select always assigns, so a new
                                            ' row gets either 0 or -1 in every flag column and
                                            ' never an unset value.
                                            NewAircraftRow.Item("UserBool1") = 0
                                        Case "0"
                                            NewAircraftRow.Item("UserBool1") = 0
                                        Case "False"
                                            NewAircraftRow.Item("UserBool1") = 0
                                        Case "-1"
                                            NewAircraftRow.Item("UserBool1") = -1
                                        Case "True"
                                            NewAircraftRow.Item("UserBool1") = -1
                                        Case Else
                                            NewAircraftRow.Item("UserBool1") = 0
                                    End Select

                                    Select Case UserBool2
                                        Case ""
                                            NewAircraftRow.Item("UserBool2") = 0
                                        Case "0"
                                            NewAircraftRow.Item("UserBool2") = 0
                                        Case "False"
                                            NewAircraftRow.Item("UserBool2") = 0
                                        Case "-1"
                                            NewAircraftRow.Item("UserBool2") = -1
                                        Case "True"
                                            NewAircraftRow.Item("UserBool2") = -1
                                        Case Else
                                            NewAircraftRow.Item("UserBool2") = 0
                                    End Select

                                    Select Case UserBool3
                                        Case ""
                                            NewAircraftRow.Item("UserBool3") = 0
                                        Case "0"
                                            NewAircraftRow.Item("UserBool3") = 0
                                        Case "False"
                                            NewAircraftRow.Item("UserBool3") = 0
                                        Case "-1"
                                            NewAircraftRow.Item("UserBool3") = -1
                                        Case "True"
                                            NewAircraftRow.Item("UserBool3") = -1
                                        Case Else
                                            NewAircraftRow.Item("UserBool3") = 0
                                    End Select

                                    Select Case UserBool4
                                        Case ""
                                            NewAircraftRow.Item("UserBool4") = 0
                                        Case "0"
                                            NewAircraftRow.Item("UserBool4") = 0
                                        Case "False"
                                            NewAircraftRow.Item("UserBool4") = 0
                                        Case "-1"
                                            NewAircraftRow.Item("UserBool4") = -1
                                        Case "True"
                                            NewAircraftRow.Item("UserBool4") = -1
                                        Case Else
                                            NewAircraftRow.Item("UserBool4") = 0
                                    End Select

                                    Select Case UserBool5
                                        Case ""
                                            NewAircraftRow.Item("UserBool5") = 0
                                        Case "0"
                                            NewAircraftRow.Item("UserBool5") = 0
                                        Case "False"
                                            NewAircraftRow.Item("UserBool5") = 0
                                        Case "-1"
                                            NewAircraftRow.Item("UserBool5") = -1
                                        Case "True"
                                            NewAircraftRow.Item("UserBool5") = -1
                                        Case Else
                                            NewAircraftRow.Item("UserBool5") = 0
                                    End Select

                                    If UserString1 <> "" Then
                                        ' The user text columns follow the same non-blank rule as
                                        ' in the update path, so a blank cell leaves the column
                                        ' unset on the new row.
                                        NewAircraftRow.Item("UserString1") = UserString1
                                    End If

                                    If UserString2 <> "" Then
                                        NewAircraftRow.Item("UserString2") = UserString2
                                    End If

                                    If UserString3 <> "" Then
                                        NewAircraftRow.Item("UserString3") = UserString3
                                    End If

                                    If UserString4 <> "" Then
                                        NewAircraftRow.Item("UserString4") = UserString4
                                    End If

                                    If UserString5 <> "" Then
                                        NewAircraftRow.Item("UserString5") = UserString5
                                    End If

                                    ' A conversion failure here is not caught until the outer
                                    ' handler, which ends the load with earlier lines already
                                    ' stored.
                                    If UserInt1 <> "" Then
                                        NewAircraftRow.Item("UserInt1") = Convert.ToInt64(UserInt1)
                                    End If

                                    If UserInt2 <> "" Then
                                        NewAircraftRow.Item("UserInt2") = Convert.ToInt64(UserInt2)
                                    End If

                                    If UserInt3 <> "" Then
                                        NewAircraftRow.Item("UserInt3") = Convert.ToInt64(UserInt3)
                                    End If

                                    If UserInt4 <> "" Then
                                        NewAircraftRow.Item("UserInt4") = Convert.ToInt64(UserInt4)
                                    End If

                                    If UserInt5 <> "" Then
                                        NewAircraftRow.Item("UserInt5") = Convert.ToInt64(UserInt5)
                                    End If

                                    ' The row has to be in the table before Update, which sends
                                    ' rows added to the table as inserts.
                                    BaseStation.Aircraft.Rows.Add(NewAircraftRow)

                                    Try


                                        ' Busy handling here follows the same rule as the select
                                        ' and the update.
                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)


                                    Catch When Err.Number = 5
                                        bRetry = True
                                        strMsgStore = Msg2Label.Text
                                        Msg2Label.Text = "CS7 Database unavailable - Retrying"
                                        icnt = 0
                                        Do While bRetry
                                            Try
                                                bRetry = False
                                                ' The insert is retried with the same table content,
                                                ' which holds only the row just added for this code.
                                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                            Catch When Err.Number = 5
                                                bRetry = True
                                                icnt = icnt + 1
                                                ' With nRetryCount = 0 the insert is attempted
                                                ' twice. The first Update fails busy, then one retry
                                                ' fails busy and raises icnt to 1, which exceeds 0,
                                                ' so the load ends.
                                                If icnt > nRetryCount Then
                                                    MsgLabel.Text = "CS8 DB Update failed - Database unavailable"
                                                    bDbFailed = True
                                                    Throw New DataException(MsgLabel.Text)
                                                End If
                                            Catch ex As Exception

                                                ' This matches CS6. The insert is not tried again
                                                ' after a non-busy error, and the DataException
                                                ' carrying the original error ends the load at this
                                                ' line.
                                                MsgLabel.Text = "CS9 Update Error " + CStr(Err.Number) + " " + Err.Description
                                                bDbFailed = True
                                                Throw New DataException(MsgLabel.Text, ex)

                                            End Try
                                        Loop
                                    End Try

                                    ' Same rule as for nUpdated: if the insert retries gave up or
                                    ' showed an error, the load ends and the record is not counted.
                                    nAdded = nAdded + 1                 'Code hasnt been found
                                End Try

                            Else
                                ' Lines with an invalid code leave the database untouched, and
                                ' their remaining columns are never parsed.
                                nBadCode = nBadCode + 1                 'Code is not valid
                            End If

                        End If

                        ' Shows the running total of lines handled. Blank and header lines leave
                        ' the total unchanged and show an empty code, because ModeS was reset for
                        ' the line.
                        Msg2Label.Text = "Processing Code " + ModeS + "  CSV Record # " + CStr(nAdded + nUpdated + nBadCode)
                        ' DoEvents lets the form repaint the labels during the long loop, which
                        ' runs on the UI thread.
                        Application.DoEvents()

                    Loop

                    ' nCSVRecords includes lines with invalid codes; the next label gives the
                    ' split.
                    MsgLabel.Text = "Number of CSV Records successfully processed - " + CStr(nCSVRecords)
                    ' For example, suppose 12 lines pass the header test, 2 have invalid codes, 7
                    ' match stored rows and 3 are new. The labels then read 12 processed, and
                    ' Added 3 Updated 7 Invalid Codes 2.
                    Msg2Label.Text = "Number of Database Records - Added " + CStr(nAdded) +
                        " Updated " + CStr(nUpdated) + " Invalid Codes " + CStr(nBadCode)


                Else

                    ' Msg2Label is not set on this path, so no totals are shown.
                    MsgLabel.Text = "CSV Load cancelled"

                End If

            Catch

                ' ModeS holds the code of the line being parsed when the error arose, or blank if
                ' the error came before the code column. Earlier lines stay stored.
                MsgLabel.Text = "Error Loading Code " + ModeS + ".  Check input data. CSV Load has terminated at previous record."
                ' When the error is a DataException raised by the retry code, its description is
                ' the CS message it was built from. That message therefore survives here after
                ' MsgLabel has been overwritten.
                Msg2Label.Text = Err.Description

            End Try

            ' Reached after success, after an error and after a cancelled file dialog alike.
            FileClose(6)

        Else


            ' Declining the prompt skips both the file dialog and DisableButtons. The text is the
            ' same as for a cancelled file dialog, so the two cases look alike to the user.
            MsgLabel.Text = "CSV Load cancelled"

        End If

        ' bStopped is cleared when the load starts, so only a stop set during this run is
        ' reported.
        If bStopped Then
            ' A stop ends the loop the normal way, so the totals above are still shown for the
            ' lines handled. This message goes to Msg3Label, a separate label, and leaves those
            ' totals in place.
            Msg3Label.Text = "CSV Load has been stopped"
        End If

        ' Runs on every path, including when the prompt was declined and the buttons were never
        ' disabled.
        EnableButtons()

    End Sub


End Class
