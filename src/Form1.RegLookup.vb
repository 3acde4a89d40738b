' Looks up an aircraft's official register record when the lookup button is clicked, starting from
' either a registration mark or a Mode S code typed into the form. The first characters of a
' registration, or the first three digits of a code, pick one branch. Each branch fetches one or
' more register web pages with FetchURL or PostUrl, finds fixed marker text in the returned HTML,
' and cuts each value out between a fixed offset past the marker and the next closing tag. The
' values fill the type, serial number, operator, code and registration boxes. A local found flag
' and the form-level bGASFail flag choose the closing status message, while ProgressBar1 advances
' as pages arrive and is set full when the handler ends.
Imports System.Data.SqlClient
Imports System.Data.SQLite


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Exactly one of RegistrationBox and CodeBox is acted on per click. The first If sets either
    ''' bSearchReg or bSearchCode, and the large If further down dispatches on those two flags, so
    ''' one click never searches by both inputs.
    ''' </summary>
    Private Sub RegLookupButton_Click(sender As System.Object, e As System.EventArgs) Handles RegLookupButton.Click
        Dim strReg As String = ""
        Dim intRegLength As Integer = 0
        Dim strCodeDec As String = ""
        Dim strOctalDec As String = ""
        Dim strCodePart As String = ""
        Dim strRedirectURL As String = ""
        ' Starts False, so a branch that throws before setting it reports not found in its
        ' Finally.
        Dim bFoundMatch As Boolean = False
        ' Set to 4 only by the FAA branch when the page marks the number as reserved; that
        ' branch's Finally then replaces the type text.
        Dim intLookupRefTypeCode As Integer = 0
        Dim strHTML As String = ""
        ' MatchStart, curChar and str5 are reused by each extraction. MatchStart is the marker's
        ' position in strHTML, str5 is strHTML from the marker to the end, and curChar is the
        ' closing tag's position inside str5, so MatchStart + curChar is that tag's position in
        ' strHTML.
        Dim MatchStart As Integer = 0
        Dim curChar As Integer = 0
        Dim startPosn As Integer = 0
        Dim str5 As String = ""
        Dim CodeLength As Integer = 0
        ' Length of str5 at the moment it is cut a second time; it carries no meaning from one
        ' extraction to the next.
        Dim intWorkLength As Integer = 0
        Dim bSearchReg As Boolean = False
        Dim bSearchCode As Boolean = False
        ' Ten characters read from the Swiss register's first page and sent back in both later
        ' Swiss requests; it stays empty if the marker is not found.
        Dim strSession As String = ""
        Dim strBAZLExtension As String = ""
        Dim strResManuf As String = ""

        ' With minimum 0, maximum 100 and step 20, each PerformStep adds a fifth. The Canadian
        ' path, for example, goes 20 after clearing, 40 after its page arrives, then 100 at the
        ' end of the handler.
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 20

        ClearMessages()
        ClearUserFields()
        ' First step; branches add more as pages arrive.
        ProgressBar1.PerformStep()

        ' If both boxes are filled or both are empty, neither search flag is set, and control
        ' falls to the final Else, which shows the input error box. And evaluates both sides here,
        ' which is harmless because both are plain Text reads.
        If RegistrationBox.Text <> "" And CodeBox.Text = "" Then
            'Registration has been entered and no code
            bSearchReg = True
            ' Upper-cased copy used for the prefix test and in the request URLs, so lower-case
            ' input reaches the same branch as upper-case.
            strReg = UCase(RegistrationBox.Text)
            ' Length of the whole entry, prefix included. The backslash and N branches use it to
            ' cut the prefix off.
            intRegLength = strReg.Length
            CodeBox.Text = ""
        ElseIf RegistrationBox.Text = "" And CodeBox.Text <> "" Then
            'Code has been entered and no registration
            CodeBox.Text = UCase(CodeBox.Text)
            ' The code goes through ValidateCode, and the form-level nCodeError is tested right
            ' after it. A True value ends the handler with the bar full and no lookup.
            ValidateCode(CodeBox.Text, "")
            If nCodeError = False Then
                ' Comparing three-digit strings orders them like numbers, so "403" passes the 400
                ' to 405 test and "410" fails it. Codes starting 484 or 485 also pass, but only
                ' 484 has its own branch below; a 485 code reaches the final Case Else of the code
                ' search. Substring(0, 3) throws if the text is shorter than three characters, and
                ' this test is outside any Try.
                If (CodeBox.Text.Substring(0, 3) >= "400" And CodeBox.Text.Substring(0, 3) <= "405") Or (CodeBox.Text.Substring(0, 3) >= "484" And CodeBox.Text.Substring(0, 3) <= "485") Then
                    bSearchCode = True
                    strCodePart = CodeBox.Text
                    ' Holds the code's length here; none of the code-search branches read it.
                    intRegLength = strCodePart.Length
                    RegistrationBox.Text = ""
                Else
                    ' A code with any other prefix clears the result boxes and ends the lookup
                    ' here, with the bar shown full.
                    ICAOBox.Text = ""
                    TypeBox.Text = ""
                    SerialNoBox.Text = ""
                    OperatorBox.Text = ""
                    MsgLabel.Text = "Register Lookup using Mode S Code not available for this Country"
                    ProgressBar1.Value = ProgressBar1.Maximum
                    Exit Sub
                End If
            Else
                ProgressBar1.Value = ProgressBar1.Maximum
                Exit Sub
            End If
        End If

        ' The result boxes are emptied before dispatch. This way, a branch that finds only some
        ' fields never leaves values from an earlier lookup beside the new ones.
        If bSearchReg Then
            ICAOBox.Text = ""
            TypeBox.Text = ""
            SerialNoBox.Text = ""
            OperatorBox.Text = ""
            ' DoEvents processes pending window messages, so the emptied boxes repaint before the
            ' page requests begin.
            Windows.Forms.Application.DoEvents()
            ' The first two characters pick the register; a one-character registration is taken
            ' whole and goes on to the one-character check in Case Else. The UCase above lets these
            ' case labels match lower-case input too.
            Dim strCountryCode As String = Mid(strReg, 1, 2)
            ' The two-character cases must stay above Case Else, which handles registrations known
            ' by their first character only. For example, "C-FABC" gives "C-" and the Canadian
            ' branch, while "N12345" gives "N1", matches no case here, and falls through to the
            ' one-character test.
            Select Case strCountryCode

                Case "C-"
                    'Canadian registration
                    RegistrationBox.Text = UCase(RegistrationBox.Text)
                    ' strReg is read again from the box, so it still equals the upper-cased entry.
                    strReg = UCase(RegistrationBox.Text)
                    ' A Canadian mark must be exactly six characters including the prefix.
                    ' "C-FABC" passes, and Substring(2, 4) then sends "FABC". Any other length
                    ' skips the request and shows the invalid registration message.
                    If strReg.Length = 6 Then
                        strReg = strReg.Substring(2, 4)
                        ' The Canadian search is a form POST carrying the mark and two fixed
                        ' fields. PostUrl runs before the Try opens, so the Catch below covers
                        ' only the parsing.
                        strHTML = PostUrl("http://wwwapps2.tc.gc.ca/Saf-Sec-Sur/2/ccarcs/aspscripts/en/current.asp", "x_Mark=" & strReg & "&x_reset=Y&x_typeofaction=1")
                        Try
                            ' CodeLength holds the length of the current page; each str5 slice
                            ' below takes everything from its marker to the end of the page.
                            CodeLength = strHTML.Length
                            ProgressBar1.PerformStep()
                            ' Only the zero-matches phrase means not found. Any other page,
                            ' including one that lacks the expected labels, counts as found.
                            If strHTML.Contains("0  matches found") Then
                                bFoundMatch = False
                            Else
                                bFoundMatch = True
                            End If
                            MatchStart = strHTML.IndexOf("Common Name:")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</span>")
                                ' Each Canadian field is cut from a fixed offset past its label up
                                ' to the next </span>. For example, if "Common Name:" is at 1000
                                ' and </span> is 60 characters into str5, the value starts at 1048
                                ' and its length is (1000 + 60) - 1048 = 12. The offsets 48, 47,
                                ' 46, 51 and 42 depend on the exact page markup, so a change to
                                ' the markup shifts every value.
                                TypeBox.Text = strHTML.Substring(MatchStart + 48, (MatchStart + curChar) - (MatchStart + 48))
                            End If
                            MatchStart = strHTML.IndexOf("Model Name:")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</span>")
                                ' The model is appended to the common name with a space between
                                ' them, so TypeBox reads common name then model.
                                TypeBox.Text = TypeBox.Text & " " & strHTML.Substring(MatchStart + 47, (MatchStart + curChar) - (MatchStart + 47))
                            End If
                            MatchStart = strHTML.IndexOf("Serial No:")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</span>")
                                SerialNoBox.Text = strHTML.Substring(MatchStart + 46, (MatchStart + curChar) - (MatchStart + 46))
                            End If
                            MatchStart = strHTML.IndexOf("24-bit address:")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</span>")
                                ' The text after the 24-bit address label goes through
                                ' BinaryToDecimal, and Hex turns that numeric text into hex digits
                                ' for CodeBox. Hex accepts numeric strings, so a result of "255"
                                ' would show as "FF".
                                strCodeDec = BinaryToDecimal(strHTML.Substring(MatchStart + 51, (MatchStart + curChar) - (MatchStart + 51)))
                                CodeBox.Text = Hex(strCodeDec)
                            End If
                            ' The leading > stops this from matching labels that end in "Name:",
                            ' such as "Common Name:" and "Model Name:" above, where a space comes
                            ' before Name.
                            MatchStart = strHTML.IndexOf(">Name:")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</span>")
                                OperatorBox.Text = strHTML.Substring(MatchStart + 42, (MatchStart + curChar) - (MatchStart + 42))
                            End If
                        Catch
                            ' Catch writes an RL1 error text, but the Finally runs after it and
                            ' replaces MsgLabel with either the connection message or the
                            ' found/not-found message.
                            MsgLabel.Text = "RL1 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                        Finally
                            ' bGASFail is form-level and takes priority over bFoundMatch. It is
                            ' reset here so that one failed fetch does not colour the next click's
                            ' message.
                            If bGASFail Then
                                bGASFail = False
                                MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                                Msg2Label.Text = ""
                            Else
                                If bFoundMatch Then
                                    MsgLabel.Text = "Transport Canada Registration details displayed"
                                Else
                                    MsgLabel.Text = "Registration not found on Transport Canada site"
                                End If
                            End If
                        End Try
                    Else
                        MsgLabel.Text = "Invalid Canadian Registration - please correct and try again"
                    End If
                ' An entry that starts with a backslash and a dash opens the rest of the entry in
                ' the default browser through a local lookup page. For example, "\-ABC" sends
                ' "ABC". Process.Start hands the address to the shell, and this branch fills no
                ' result boxes and sets no status message.
                Case "\-"
                    strReg = strReg.Substring(2, intRegLength - 2)
                    System.Diagnostics.Process.Start("http://localhost/lgw/register_lookup_f.asp?Reg=" & strReg)
                Case "G-"
                    'UK registration, retrieves record from CAA G-INFO site
                    RegistrationBox.Text = UCase(strReg)
                    ' The UK rule is the same as the Canadian one: only six-character entries are
                    ' looked up, so "G-ABCD" sends "ABCD".
                    If strReg.Length = 6 Then
                        strReg = strReg.Substring(2, 4)
                        Try
                            ' Only the four characters after "G-" go into the query.
                            strHTML = FetchURL("http://www.caa.co.uk/application.aspx?catid=60&pagetype=65&appid=1&mode=detailnosummary&fullregmark=" & strReg)
                            CodeLength = strHTML.Length
                            ProgressBar1.PerformStep()
                            ' The Registration marker is 46 characters long, so MatchStart + 46 is
                            ' the first character after it. If that character is "<", the span is
                            ' empty and the page is treated as having no aircraft.
                            MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Registration"">")
                            If strHTML.Substring(MatchStart + 46, 1) = "<" Then
                                bFoundMatch = False
                            Else
                                bFoundMatch = True
                            End If
                            ' The offsets 38 and 42 used for Type and SerialNo equal the lengths
                            ' of their markers, so each value begins right after the marker's
                            ' closing quote and >.
                            MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Type"">")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</span>")
                                TypeBox.Text = strHTML.Substring(MatchStart + 38, (MatchStart + curChar) - (MatchStart + 38))
                            End If
                            MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_SerialNo"">")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</span>")
                                SerialNoBox.Text = strHTML.Substring(MatchStart + 42, (MatchStart + curChar) - (MatchStart + 42))
                            End If
                            ' Offset 5 skips the four characters of "Hex:" and the one after them.
                            ' This value ends at <BR> instead of </span>, and it is shown as read,
                            ' with no conversion.
                            MatchStart = strHTML.IndexOf("Hex:")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("<BR>")
                                CodeBox.Text = strHTML.Substring(MatchStart + 5, (MatchStart + curChar) - (MatchStart + 5))
                            End If
                            ' The owners marker is 50 characters long. The value starts 4
                            ' characters past its end and stops at the first <br>, so only the
                            ' first line of the owner block is shown.
                            MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_RegisteredOwners"">")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("<br>")
                                OperatorBox.Text = strHTML.Substring(MatchStart + 54, (MatchStart + curChar) - (MatchStart + 54))
                            End If
                        Catch
                            MsgLabel.Text = "RL2 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                        Finally
                            If bGASFail Then
                                bGASFail = False
                                MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                                Msg2Label.Text = ""
                            Else
                                If bFoundMatch Then
                                    MsgLabel.Text = "CAA G-INFO Registration details displayed"
                                Else
                                    MsgLabel.Text = "Registration not found on G-INFO site"
                                End If

                            End If
                        End Try
                    Else
                        MsgLabel.Text = "Invalid UK Registration - please correct and try again"
                    End If

                ' A Swiss lookup needs three requests. The register start page supplies a session
                ' value, a search by the last three characters of the registration checks for a
                ' match, and a detail request fetches the record. This branch has no length check,
                ' so strReg.Substring(3, 3) needs at least six characters: "HB-ABC" gives "ABC",
                ' and shorter input throws into the Catch.
                Case "HB"
                    'Swiss registration
                    Try
                        RegistrationBox.Text = UCase(strReg)
                        strHTML = FetchURL("http://www.bazl.admin.ch/fachleute/luftfahrzeugregister/index.html?lang=en")
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        ' The session value is the ten characters starting 25 characters after the
                        ' start of this marker. If the marker is absent, strSession stays empty
                        ' and is sent empty.
                        MatchStart = strHTML.IndexOf("name=""lfrSucheTs")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            intWorkLength = str5.Length
                            strSession = str5.Substring(25, 10)
                        End If
                        strBAZLExtension = "?lfrSucheTs=" & strSession & "&lang=en&nummer=" & strReg.Substring(3, 3) & "&muster=&lfz=&eigentuemer=&name="
                        strHTML = FetchURL("http://www.bazl.admin.ch/fachleute/luftfahrzeugregister/index.html" & strBAZLExtension)
                        ' A "0 from 0" result count means no match. GoTo leaves the Try, the
                        ' Finally still runs and reports not found, and execution resumes at
                        ' LookupEnd.
                        MatchStart = strHTML.IndexOf("0 from 0")
                        If MatchStart > -1 Then
                            bFoundMatch = False
                            GoTo LookupEnd
                        End If
                        ' The detail request repeats the search parameters, adds the full
                        ' registration, and reuses the same strSession taken from the first page.
                        strBAZLExtension = "?lfrSucheTs=" & strSession & "&lang=en&nummer=" & strReg.Substring(3, 3) & "&muster=&lfz=&eigentuemer=&name=&lfrSucheDetailKnz=" & strReg
                        strHTML = FetchURL("http://www.bazl.admin.ch/fachleute/luftfahrzeugregister/index.html" & strBAZLExtension)
                        CodeLength = strHTML.Length
                        MatchStart = strHTML.IndexOf("Manufacturer")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            intWorkLength = str5.Length
                            ' Each Swiss field is found in two hops: first the label, then the
                            ' next "wert" after it. str5 is cut again at "wert", and MatchStart is
                            ' reset to 0 because the positions used next are inside the new str5,
                            ' not strHTML. Offset 6 skips "wert" and the two characters after it.
                            MatchStart = str5.IndexOf("wert")
                            str5 = str5.Substring(MatchStart, intWorkLength - MatchStart)
                            MatchStart = 0
                            curChar = str5.IndexOf("</td")
                            ' For example, if str5 begins wert">ABC</td, then curChar is 9 and
                            ' Substring(6, 9 - 6) gives "ABC".
                            strResManuf = str5.Substring(MatchStart + 6, curChar - (MatchStart + 6))
                        End If
                        MatchStart = strHTML.IndexOf(">Aircraft model/type")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            intWorkLength = str5.Length
                            MatchStart = str5.IndexOf("wert")
                            str5 = str5.Substring(MatchStart, intWorkLength - MatchStart)
                            MatchStart = 0
                            curChar = str5.IndexOf("</td")
                            ' The manufacturer saved above goes in front of the model. If no
                            ' Manufacturer label was found, strResManuf is empty and TypeBox
                            ' begins with a space.
                            TypeBox.Text = strResManuf & " " & str5.Substring(MatchStart + 6, curChar - (MatchStart + 6))
                        End If
                        MatchStart = strHTML.IndexOf("Aircraft Address</td>")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            intWorkLength = str5.Length
                            ' The address value is taken from just after the 11-character
                            ' "(dec)<br />" up to " (hex)", then upper-cased into CodeBox.
                            MatchStart = str5.IndexOf("(dec)<br />")
                            str5 = str5.Substring(MatchStart, intWorkLength - MatchStart)
                            MatchStart = 0
                            curChar = str5.IndexOf(" (hex)")
                            ' Offset 11 in str5 is the first character after "(dec)<br />",
                            ' because str5 now starts at that text.
                            CodeBox.Text = UCase(str5.Substring(MatchStart + 11, curChar - (MatchStart + 11)))
                        End If
                        MatchStart = strHTML.IndexOf("Work number</td>")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            intWorkLength = str5.Length
                            MatchStart = str5.IndexOf("wert")
                            str5 = str5.Substring(MatchStart, intWorkLength - MatchStart)
                            MatchStart = 0
                            curChar = str5.IndexOf("</td>")
                            SerialNoBox.Text = str5.Substring(MatchStart + 6, curChar - (MatchStart + 6))
                        End If
                        ' Both operator patterns write OperatorBox. When a page has both, the
                        ' "owner and operator" value is read second and is the one shown. The runs
                        ' of spaces in both patterns must match the page text exactly.
                        MatchStart = strHTML.IndexOf("main operator    ")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            intWorkLength = str5.Length
                            MatchStart = str5.IndexOf("wert")
                            str5 = str5.Substring(MatchStart, intWorkLength - MatchStart)
                            MatchStart = 0
                            curChar = str5.IndexOf("<br />")
                            OperatorBox.Text = str5.Substring(MatchStart + 6, curChar - (MatchStart + 6))
                        End If
                        MatchStart = strHTML.IndexOf("owner and operator     ")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            intWorkLength = str5.Length
                            MatchStart = str5.IndexOf("wert")
                            str5 = str5.Substring(MatchStart, intWorkLength - MatchStart)
                            MatchStart = 0
                            curChar = str5.IndexOf("<br />")
                            OperatorBox.Text = str5.Substring(MatchStart + 6, curChar - (MatchStart + 6))
                        End If
                        ' Reaching this point without an exception counts as found; the detail
                        ' page itself has no separate no-result check.
                        bFoundMatch = True
                    Catch
                        ' As in the other branches, the Finally below overwrites this RL3 text.
                        MsgLabel.Text = "RL3 Website retrieval error -check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "Swiss BAZL Registration details displayed"
                            Else
                                MsgLabel.Text = "Registration not found on Swiss BAZL site"
                            End If
                        End If
                    End Try
' Target of the GoTo in the no-match case. It sits after End Try, so the Finally has already set
' the message by the time execution gets here.
LookupEnd:
                    'Danish registration
                Case "//"
                    ' The Danish register is queried with the whole registration, prefix included.
                    ' The type label is not tested for -1, so a page without "MANUFACTURER AND
                    ' TYPE" makes the Substring throw, and the Finally then reports not found.
                    Try
                        RegistrationBox.Text = UCase(strReg)
                        strHTML = FetchURL("http://dcaa.slv.dk/natregister/index.php?show=" & strReg)
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        MatchStart = strHTML.IndexOf("<H4>Din søgning gav intet resultat.")
                        MatchStart = strHTML.IndexOf("MANUFACTURER AND TYPE")
                        str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                        intWorkLength = str5.Length
                        MatchStart = str5.IndexOf("<br>")
                        str5 = str5.Substring(MatchStart, intWorkLength - MatchStart)
                        curChar = str5.IndexOf("</font><td onM")
                        ' Substring(4, ...) skips the four-character <br> at the start of str5 and
                        ' takes the text up to the next "</font><td onM".
                        TypeBox.Text = str5.Substring(4, curChar - 4)
                        ' The first occurrence of the registration in the page anchors the serial
                        ' number, which is read from 10 characters past it up to the next
                        ' "</font><td onM".
                        MatchStart = strHTML.IndexOf(strReg)
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</font><td onM")
                            SerialNoBox.Text = strHTML.Substring(MatchStart + 10, (MatchStart + curChar) - (MatchStart + 10))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_RegisteredOwners"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            ' The owner value starts 50 characters past the marker, which is right
                            ' after it. It is cut at the first "<" when it holds further markup.
                            OperatorBox.Text = strHTML.Substring(MatchStart + 50, (MatchStart + curChar) - (MatchStart + 50))
                            MatchStart = OperatorBox.Text.IndexOf("<")
                            If MatchStart > -1 Then
                                OperatorBox.Text = OperatorBox.Text.Substring(0, MatchStart)
                            End If
                        End If
                        ' As in the Swiss branch, a Danish page parsed without an exception counts
                        ' as found.
                        bFoundMatch = True
                    Catch
                        MsgLabel.Text = "RL4 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "SLV Registration details displayed"
                            Else
                                MsgLabel.Text = "Registration not found on SLV site"
                            End If
                        End If
                    End Try
                    'Dutch / Netherlands registration 
                Case "PH"
                    'retrieves record for IVW Luchtvaart
                    Try
                        RegistrationBox.Text = UCase(strReg)
                        ' The registration is appended straight after the query text "kort", with
                        ' no "=" or other separator.
                        strHTML = FetchURL("http://www.newfoundland.nl/cgi-bin/rld_search.cgi?kort" & strReg)
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        ' The Dutch error phrase marks a registration that was not found; its
                        ' absence counts as found.
                        MatchStart = strHTML.IndexOf("Er is een fout opgetreden")
                        If MatchStart > -1 Then
                            bFoundMatch = False
                        Else
                            bFoundMatch = True
                        End If
                        MatchStart = strHTML.IndexOf("Type Luchtvaartuig")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</font></td></tr>")
                            ' The offsets 68, 108 and 103 skip the markup between each Dutch label
                            ' and its value. Serienummer and Houder values end at a double </font>
                            ' sequence, and the type value ends at a single one.
                            TypeBox.Text = strHTML.Substring(MatchStart + 68, (MatchStart + curChar) - (MatchStart + 68))
                        End If
                        MatchStart = strHTML.IndexOf("Serienummer")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</font></font></td></tr>")
                            SerialNoBox.Text = strHTML.Substring(MatchStart + 108, (MatchStart + curChar) - (MatchStart + 108))
                        End If
                        MatchStart = strHTML.IndexOf("Houder")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</font></font></td></tr>")
                            ' The holder text is cut at the first "<" so that only the first part
                            ' of a multi-part cell is kept.
                            OperatorBox.Text = strHTML.Substring(MatchStart + 103, (MatchStart + curChar) - (MatchStart + 103))
                            MatchStart = OperatorBox.Text.IndexOf("<")
                            If MatchStart > -1 Then
                                OperatorBox.Text = OperatorBox.Text.Substring(0, MatchStart)
                            End If
                        End If
                        ' The Mode S code is not on the search page. Only a found registration
                        ' triggers a second fetch of the full list, which adds two more progress
                        ' steps.
                        If bFoundMatch Then
                            ProgressBar1.PerformStep()
                            strHTML = FetchURL("http://www.newfoundland.nl/cgi-bin/rld_getlvr.cgi")
                            CodeLength = strHTML.Length
                            ProgressBar1.PerformStep()
                            MatchStart = strHTML.IndexOf(strReg)
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                intWorkLength = str5.Length
                                ' In the list, the code follows the registration as text beginning
                                ' "1484". Substring(MatchStart + 1, 6) skips the leading 1 and
                                ' keeps six characters. For example, "1484ABC2" at position 40 of
                                ' str5 gives characters 41 to 46, which is "484ABC".
                                MatchStart = str5.IndexOf("1484")
                                CodeBox.Text = str5.Substring(MatchStart + 1, 6)
                            End If
                        End If
                    Catch
                        ' The Finally below replaces this RL5 text with its own message.
                        MsgLabel.Text = "RL5 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "IVW Luchtvaart Registration details displayed"
                            Else
                                MsgLabel.Text = "Registration not found on IVW Luchtvaart site"
                            End If
                        End If
                    End Try
                ' Reached by any two-character start not listed above, including one-character
                ' entries; only a leading N has a lookup.
                Case Else
                    ' only check 1 char
                    Select Case strReg.Substring(0, 1)
                        Case "N"
                            'FAA (USA) registration. 
                            'FAA registration pages give an error if two consecutive spaces appear in the
                            'URL and therefore no spaces must be added after the "="
                            strReg = strReg.Substring(1, intRegLength - 1)
                            MatchStart = -1
                            Try
                                ' The displayed mark is rebuilt as "N" plus the number. For
                                ' example, "N12345" leaves strReg as "12345" and RegistrationBox
                                ' as "N12345".
                                RegistrationBox.Text = "N" & UCase(strReg)
                                strHTML = FetchURL("http://registry.faa.gov/aircraftinquiry/NNum_Results.aspx?NNumbertxt=" & strReg)
                                CodeLength = strHTML.Length
                                ProgressBar1.PerformStep()

                                ' When the results page carries this status warning, the record is
                                ' fetched again from a second page with verified=1. CodeLength is
                                ' refreshed because every slice below depends on it.
                                If strHTML.Contains("This aircraft's registration status may not be suitable for operation.") Then
                                    ' the aircraft and all data exists, but has not operation rights.
                                    strHTML = FetchURL("http://registry.faa.gov/aircraftinquiry/NNumSQL.asp?verified=1&NNumbertxt=" & strReg)
                                    CodeLength = strHTML.Length
                                End If

                                ' Two phrases mean not found: a number that is not assigned or
                                ' reserved, and a deregistered number. Any other page counts as
                                ' found.
                                MatchStart = strHTML.IndexOf("is not Assigned/Reserved")
                                If MatchStart > -1 Then
                                    bFoundMatch = False
                                Else
                                    MatchStart = strHTML.IndexOf("is Deregistered")
                                    If MatchStart > -1 Then
                                        bFoundMatch = False
                                    Else
                                        bFoundMatch = True
                                    End If
                                End If
                                MatchStart = strHTML.IndexOf("Mode S Code")
                                If MatchStart > -1 Then
                                    str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                    ' The code value begins 133 characters past "Mode S Code" (100
                                    ' plus 33) and runs to the next "</span></td>". The search for
                                    ' that tag starts at the +100 point, so any closing tag in the
                                    ' first 100 characters after the label is ignored.
                                    MatchStart = MatchStart + 100
                                    str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)

                                    curChar = str5.IndexOf("</span></td>")
                                    CodeBox.Text = strHTML.Substring(MatchStart + 33, (MatchStart + curChar) - (MatchStart + 33))

                                    ' The first eight characters of the value go through
                                    ' ConvertOctalToDecimal, and Hex converts that numeric text,
                                    ' so CodeBox ends up holding hex digits. Substring(0, 8)
                                    ' throws if fewer than eight characters were cut out.
                                    strOctalDec = ConvertOctalToDecimal(CodeBox.Text.Substring(0, 8))
                                    CodeBox.Text = Hex(strOctalDec)

                                End If
                                ' A reserved number has no aircraft fields, so the type, serial
                                ' and owner extraction is skipped. The Finally then writes
                                ' "Reserved Registration" into TypeBox instead.
                                MatchStart = strHTML.IndexOf("<font class=heading2>Reserved N-Number</font>")
                                If MatchStart > -1 Then
                                    ' This test mark is registered but not yet deployed
                                    ' correct the type code name before exiting
                                    intLookupRefTypeCode = 4

                                Else

                                    MatchStart = strHTML.IndexOf("Manufacturer Name")
                                    If MatchStart > -1 Then
                                        str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                        ' The offsets 137, 124, 135 and 177 jump from each label
                                        ' to where its value starts, and each value runs to the
                                        ' next "</span></td>". Trim removes surrounding padding.
                                        ' The length argument MatchStart + curChar - MatchStart
                                        ' works out to just curChar.
                                        MatchStart = MatchStart + 137
                                        str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                        curChar = str5.IndexOf("</span></td>")
                                        TypeBox.Text = Trim(strHTML.Substring(MatchStart, MatchStart + curChar - MatchStart))
                                    End If

                                    MatchStart = strHTML.IndexOf(">Model<")
                                    If MatchStart > -1 Then
                                        str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                        MatchStart = MatchStart + 124
                                        str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                        curChar = str5.IndexOf("</span></td>")
                                        TypeBox.Text = TypeBox.Text & " " & Trim(strHTML.Substring(MatchStart, MatchStart + curChar - MatchStart))
                                    End If

                                    MatchStart = strHTML.IndexOf("Serial Number</span></td>")
                                    If MatchStart > -1 Then
                                        str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                        MatchStart = MatchStart + 135
                                        str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                        curChar = str5.IndexOf("</span></td>")
                                        SerialNoBox.Text = Trim(strHTML.Substring(MatchStart, MatchStart + curChar - MatchStart))
                                    End If

                                    MatchStart = strHTML.IndexOf(">Name</span></td>")
                                    If MatchStart > -1 Then
                                        str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                        MatchStart = MatchStart + 177
                                        str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                        curChar = str5.IndexOf("</span></td>")
                                        OperatorBox.Text = Trim(strHTML.Substring(MatchStart, MatchStart + curChar - MatchStart))
                                    End If

                                End If
                            Catch
                                ' The Finally below replaces this RL6 text with its own message.
                                MsgLabel.Text = "RL6 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                            Finally
                                If bGASFail Then
                                    bGASFail = False
                                    MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                                    Msg2Label.Text = ""
                                Else
                                    ' The reserved override is applied only when bGASFail is
                                    ' clear, and it replaces any type text extracted earlier.
                                    If intLookupRefTypeCode = 4 Then
                                        TypeBox.Text = "Reserved Registration"
                                    End If
                                    If bFoundMatch Then
                                        MsgLabel.Text = "FAA Registration details displayed"
                                    Else
                                        MsgLabel.Text = "Registration not found on FAA site"
                                    End If

                                End If
                            End Try

                        ' Any other first character has no register to look in, so only the
                        ' message is set.
                        Case Else
                            'Unknown registration-no lookup available
                            MsgLabel.Text = "Official Register Lookup not available"
                    End Select
            End Select

        ElseIf bSearchCode Then

            ' As in the registration search, the boxes are cleared and repainted before any
            ' request.
            ICAOBox.Text = ""
            TypeBox.Text = ""
            SerialNoBox.Text = ""
            OperatorBox.Text = ""
            Windows.Forms.Application.DoEvents()
            ' The first three characters pick the register, matching the range test made at the
            ' start of the handler.
            Dim strCountry As String = strCodePart.Substring(0, 3)
            Select Case strCountry
                ' Cases 400 to 405 are identical apart from their labels. Each queries the UK
                ' register's summary view by the full code and reads the registration back from
                ' the page, so a change to one must be copied to all six.
                Case "400"
                    'UK register
                    Try
                        CodeBox.Text = UCase(strCodePart)
                        strHTML = FetchURL("http://www.caa.co.uk/application.aspx?categoryid=60&pagetype=65&applicationid=1&mode=summary&modes=" & strCodePart)
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        ' The no-records phrase means not found; any other page counts as found.
                        MatchStart = strHTML.IndexOf("No records matched your search criteria")
                        If MatchStart > -1 Then
                            bFoundMatch = False
                        Else
                            bFoundMatch = True
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Registration"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            ' The registration is cut from just after the 46-character
                            ' Registration marker up to </span>, the same way the UK registration
                            ' branch reads its found test.
                            RegistrationBox.Text = strHTML.Substring(MatchStart + 46, (MatchStart + curChar) - (MatchStart + 46))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Type"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            TypeBox.Text = strHTML.Substring(MatchStart + 38, (MatchStart + curChar) - (MatchStart + 38))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_SerialNo"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            SerialNoBox.Text = strHTML.Substring(MatchStart + 42, (MatchStart + curChar) - (MatchStart + 42))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_RegisteredOwners"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("<br>")
                            OperatorBox.Text = strHTML.Substring(MatchStart + 54, (MatchStart + curChar) - (MatchStart + 54))
                        End If
                    Catch
                        ' All six UK code branches share the RL7 label, and the Finally below
                        ' replaces it in any case.
                        MsgLabel.Text = "RL7 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "CAA G-INFO Registration details displayed"
                            Else
                                MsgLabel.Text = "Code not found on G-INFO site"
                            End If
                        End If
                    End Try
                ' Same UK summary lookup as case 400.
                Case "401"

                    'UK register
                    Try
                        CodeBox.Text = UCase(strCodePart)
                        strHTML = FetchURL("http://www.caa.co.uk/application.aspx?categoryid=60&pagetype=65&applicationid=1&mode=summary&modes=" & strCodePart)
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        MatchStart = strHTML.IndexOf("No records matched your search criteria")
                        If MatchStart > -1 Then
                            bFoundMatch = False
                        Else
                            bFoundMatch = True
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Registration"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            RegistrationBox.Text = strHTML.Substring(MatchStart + 46, (MatchStart + curChar) - (MatchStart + 46))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Type"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            TypeBox.Text = strHTML.Substring(MatchStart + 38, (MatchStart + curChar) - (MatchStart + 38))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_SerialNo"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            SerialNoBox.Text = strHTML.Substring(MatchStart + 42, (MatchStart + curChar) - (MatchStart + 42))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_RegisteredOwners"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("<br>")
                            OperatorBox.Text = strHTML.Substring(MatchStart + 54, (MatchStart + curChar) - (MatchStart + 54))
                        End If
                    Catch
                        MsgLabel.Text = "RL7 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "CAA G-INFO Registration details displayed"
                            Else
                                MsgLabel.Text = "Code not found on G-INFO site"
                            End If
                        End If
                    End Try
                ' Same UK summary lookup as case 400.
                Case "402"

                    'UK register
                    Try
                        CodeBox.Text = UCase(strCodePart)
                        strHTML = FetchURL("http://www.caa.co.uk/application.aspx?categoryid=60&pagetype=65&applicationid=1&mode=summary&modes=" & strCodePart)
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        MatchStart = strHTML.IndexOf("No records matched your search criteria")
                        If MatchStart > -1 Then
                            bFoundMatch = False
                        Else
                            bFoundMatch = True
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Registration"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            RegistrationBox.Text = strHTML.Substring(MatchStart + 46, (MatchStart + curChar) - (MatchStart + 46))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Type"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            TypeBox.Text = strHTML.Substring(MatchStart + 38, (MatchStart + curChar) - (MatchStart + 38))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_SerialNo"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            SerialNoBox.Text = strHTML.Substring(MatchStart + 42, (MatchStart + curChar) - (MatchStart + 42))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_RegisteredOwners"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("<br>")
                            OperatorBox.Text = strHTML.Substring(MatchStart + 54, (MatchStart + curChar) - (MatchStart + 54))
                        End If
                    Catch
                        MsgLabel.Text = "RL7 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "CAA G-INFO Registration details displayed"
                            Else
                                MsgLabel.Text = "Code not found on G-INFO site"
                            End If
                        End If
                    End Try

                ' Same UK summary lookup as case 400.
                Case "403"

                    'UK register
                    Try
                        CodeBox.Text = UCase(strCodePart)
                        strHTML = FetchURL("http://www.caa.co.uk/application.aspx?categoryid=60&pagetype=65&applicationid=1&mode=summary&modes=" & strCodePart)
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        MatchStart = strHTML.IndexOf("No records matched your search criteria")
                        If MatchStart > -1 Then
                            bFoundMatch = False
                        Else
                            bFoundMatch = True
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Registration"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            RegistrationBox.Text = strHTML.Substring(MatchStart + 46, (MatchStart + curChar) - (MatchStart + 46))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Type"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            TypeBox.Text = strHTML.Substring(MatchStart + 38, (MatchStart + curChar) - (MatchStart + 38))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_SerialNo"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            SerialNoBox.Text = strHTML.Substring(MatchStart + 42, (MatchStart + curChar) - (MatchStart + 42))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_RegisteredOwners"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("<br>")
                            OperatorBox.Text = strHTML.Substring(MatchStart + 54, (MatchStart + curChar) - (MatchStart + 54))
                        End If
                    Catch
                        MsgLabel.Text = "RL7 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "CAA G-INFO Registration details displayed"
                            Else
                                MsgLabel.Text = "Code not found on G-INFO site"
                            End If
                        End If
                    End Try
                ' Same UK summary lookup as case 400.
                Case "404"

                    'UK register
                    Try
                        CodeBox.Text = UCase(strCodePart)
                        strHTML = FetchURL("http://www.caa.co.uk/application.aspx?categoryid=60&pagetype=65&applicationid=1&mode=summary&modes=" & strCodePart)
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        MatchStart = strHTML.IndexOf("No records matched your search criteria")
                        If MatchStart > -1 Then
                            bFoundMatch = False
                        Else
                            bFoundMatch = True
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Registration"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            RegistrationBox.Text = strHTML.Substring(MatchStart + 46, (MatchStart + curChar) - (MatchStart + 46))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Type"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            TypeBox.Text = strHTML.Substring(MatchStart + 38, (MatchStart + curChar) - (MatchStart + 38))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_SerialNo"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            SerialNoBox.Text = strHTML.Substring(MatchStart + 42, (MatchStart + curChar) - (MatchStart + 42))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_RegisteredOwners"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("<br>")
                            OperatorBox.Text = strHTML.Substring(MatchStart + 54, (MatchStart + curChar) - (MatchStart + 54))
                        End If
                    Catch
                        MsgLabel.Text = "RL7 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "CAA G-INFO Registration details displayed"
                            Else
                                MsgLabel.Text = "Code not found on G-INFO site"
                            End If
                        End If
                    End Try
                ' Same UK summary lookup as case 400.
                Case "405"

                    'UK register
                    Try
                        CodeBox.Text = UCase(strCodePart)
                        strHTML = FetchURL("http://www.caa.co.uk/application.aspx?categoryid=60&pagetype=65&applicationid=1&mode=summary&modes=" & strCodePart)
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        MatchStart = strHTML.IndexOf("No records matched your search criteria")
                        If MatchStart > -1 Then
                            bFoundMatch = False
                        Else
                            bFoundMatch = True
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Registration"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            RegistrationBox.Text = strHTML.Substring(MatchStart + 46, (MatchStart + curChar) - (MatchStart + 46))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_Type"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            TypeBox.Text = strHTML.Substring(MatchStart + 38, (MatchStart + curChar) - (MatchStart + 38))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_SerialNo"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("</span>")
                            SerialNoBox.Text = strHTML.Substring(MatchStart + 42, (MatchStart + curChar) - (MatchStart + 42))
                        End If
                        MatchStart = strHTML.IndexOf("id=""currentModule_currentModule_RegisteredOwners"">")
                        If MatchStart > -1 Then
                            str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                            curChar = str5.IndexOf("<br>")
                            OperatorBox.Text = strHTML.Substring(MatchStart + 54, (MatchStart + curChar) - (MatchStart + 54))
                        End If
                    Catch
                        MsgLabel.Text = "RL7 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "CAA G-INFO Registration details displayed"
                            Else
                                MsgLabel.Text = "Code not found on G-INFO site"
                            End If
                        End If
                    End Try

                ' A Dutch code is resolved in two steps. The full list is searched for the code to
                ' recover a PH- registration, and that registration is then searched in the same
                ' way as in the PH branch above.
                Case "484"
                    'dutch registration
                    'retrieves record for IVW Luchtvaart
                    Try
                        CodeBox.Text = UCase(strCodePart)
                        ' strCode and strRegistration are form-level, not locals, so their values
                        ' remain after this click. strRegistration is cleared before the list is
                        ' searched, so a code missing from the list finds no registration.
                        strCode = CodeBox.Text
                        strHTML = FetchURL("http://www.newfoundland.nl/cgi-bin/rld_getlvr.cgi")
                        CodeLength = strHTML.Length
                        ProgressBar1.PerformStep()
                        ' A page of 10,000 characters or fewer is treated as a failed list
                        ' download and reported as not found, with no second request.
                        If CodeLength > 10000 Then
                            strRegistration = ""
                            ' The code is searched with a leading 1, the same form the PH branch
                            ' reads from the list.
                            MatchStart = strHTML.IndexOf("1" & strCodePart)
                            If MatchStart > -1 Then
                                ' The registration is looked for in the 500 characters before the
                                ' code: str5 starts 500 characters earlier, and the first "PH-" in
                                ' it is taken as six characters, such as "PH-ABC". If the code
                                ' sits fewer than 500 characters from the start of the page,
                                ' MatchStart goes negative and Substring throws into the Catch.
                                MatchStart = MatchStart - 500
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                intWorkLength = str5.Length
                                If MatchStart > -1 Then
                                    MatchStart = str5.IndexOf("PH-")
                                    RegistrationBox.Text = str5.Substring(MatchStart, 6)
                                    strRegistration = RegistrationBox.Text
                                End If
                            End If

                            ' If the code was not in the list, strRegistration is still empty, and
                            ' the search is sent with nothing after "kort".
                            strHTML = FetchURL("http://www.newfoundland.nl/cgi-bin/rld_search.cgi?kort" & strRegistration)
                            CodeLength = strHTML.Length
                            ProgressBar1.PerformStep()
                            ' From here on, the parsing matches the PH branch, including its
                            ' offsets 68, 108 and 103.
                            MatchStart = strHTML.IndexOf("Er is een fout opgetreden")
                            If MatchStart > -1 Then
                                bFoundMatch = False
                            Else
                                bFoundMatch = True
                            End If
                            MatchStart = strHTML.IndexOf("Type Luchtvaartuig")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</font></td></tr>")
                                TypeBox.Text = strHTML.Substring(MatchStart + 68, (MatchStart + curChar) - (MatchStart + 68))
                            End If
                            MatchStart = strHTML.IndexOf("Serienummer")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</font></font></td></tr>")
                                SerialNoBox.Text = strHTML.Substring(MatchStart + 108, (MatchStart + curChar) - (MatchStart + 108))
                            End If
                            MatchStart = strHTML.IndexOf("Houder")
                            If MatchStart > -1 Then
                                str5 = strHTML.Substring(MatchStart, CodeLength - MatchStart)
                                curChar = str5.IndexOf("</font></font></td></tr>")
                                OperatorBox.Text = strHTML.Substring(MatchStart + 103, (MatchStart + curChar) - (MatchStart + 103))
                                MatchStart = OperatorBox.Text.IndexOf("<")
                                If MatchStart > -1 Then
                                    OperatorBox.Text = OperatorBox.Text.Substring(0, MatchStart)
                                End If
                            End If
                        Else
                            ' A short list page sets not found, so the Finally shows the
                            ' code-not-found message.
                            bFoundMatch = False
                        End If
                    Catch
                        MsgLabel.Text = "RL8 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                    Finally
                        If bGASFail Then
                            bGASFail = False
                            MsgLabel.Text = "Reg Lookup has failed due to connection problem"
                            Msg2Label.Text = ""
                        Else
                            If bFoundMatch Then
                                MsgLabel.Text = "IVW Luchtvaart Registration details displayed"
                            Else
                                MsgLabel.Text = "Code not found on IVW Luchtvaart site"
                            End If
                        End If
                    End Try
                ' Of the codes let through by the prefix test, only those starting 485 arrive
                ' here.
                Case Else
                    MsgLabel.Text = "Register Lookup using Mode S Code not available for this Country"
            End Select
        Else
            ' user did not enter a reg or mode/s code.  its a waste to do a lookup.
            MessageBox.Show("Please enter a either a code or Registration and try again", "Registration Input Error")
            ' The bar is still filled by the last statement of the handler.
            MsgLabel.Text = "Official Registration Lookup terminated"
        End If

        ' Every path that reaches this point, whether found or not, leaves the bar full; the early
        ' Exit Sub paths set it full themselves before leaving.
        ProgressBar1.Value = ProgressBar1.Maximum
    End Sub

End Class
