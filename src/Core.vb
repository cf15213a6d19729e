''' <summary>
''' Converts text to and from delimited code listings (Unicode hex, ANSI decimal and ANSI hex) and
''' also does a per-character substitution. The encoders walk the input one character at a time, put
''' Sign plus that character's code into an array slot sized to the input, and join the array. The
''' decoders first make the input start and end on a delimiter and check every character, showing a
''' message and selecting the spot in a text box on frmASC2NUM if one is not allowed. They then cut
''' the text between successive delimiters into tokens and turn each token into a character. On an
''' input error a decoder returns the error position as a string in place of decoded text.
''' </summary>
Module Core
    ''' <summary>
    ''' Each character's AscW code becomes hex; codes below 127 get "00" in front, the rest keep
    ''' their last four hex digits. For example, "A" gives 65, then "41", then Sign+"0041", and
    ''' U+4E2D gives Sign+"4E2D".
    ''' </summary>
    Public Function Asc2Uni(ByVal Smsg As String, ByVal Sign As String) As String                               '字符串→Unicode
        Dim Sout As String = ""
        If Smsg = "" Then Return Sout
        ' One slot per character, so Join with "" puts nothing between the Sign-prefixed codes.
        Dim AArray(Len(Smsg) - 1) As String, i As Long, ii As Long, sIn As Long, sTmp As String
        ii = Len(Smsg)
        ' DoEvents lets the window process pending messages; the loops repeat it for every
        ' character so long inputs do not freeze the form.
        Application.DoEvents()
        Try
            For i = 1 To ii
                Application.DoEvents()
                sIn = AscW(Mid(Smsg, i, 1))
                If Math.Abs(sIn) < 127 Then sTmp = "00" + Hex(sIn) Else sTmp = Right(Hex(sIn), 4)
                AArray(i - 1) = Sign + sTmp
            Next
        Catch ex As Exception
            ' If a step fails, the loop stops and the slots filled so far are still joined and
            ' returned.
            SomeThing.ExceptionHandle(ex, "Asc2Uni")
        End Try
        Sout = Join(AArray, "")
        Return Sout
    End Function
    ''' <summary>
    ''' Writes the ANSI code of each character in decimal after Sign. With Sign "%", "AB" gives
    ''' "%65%66". Style 1 keeps the value exactly as Asc returns it; any other Style writes its
    ''' absolute value.
    ''' </summary>
    Public Function Asc2NumD(ByVal Smsg As String, ByVal Sign As String, ByVal Style As Integer) As String     '字符串→10进制 符号 类型
        Dim Sout As String = ""
        If Smsg = "" Then Return Sout
        Dim AArray(Len(Smsg) - 1) As String, i As Long, sTmp As String

        Try
            If Style = 1 Then                     '(非标准的显示负号) ANSI显示
                For i = 1 To Len(Smsg)
                    Application.DoEvents()
                    sTmp = Mid(Smsg, i, 1)
                    AArray(i - 1) = (Sign & Asc(sTmp))
                Next
            Else                                          '标准的显示负号 ANSI显示
                For i = 1 To Len(Smsg)
                    Application.DoEvents()
                    sTmp = Mid(Smsg, i, 1)
                    AArray(i - 1) = (Sign & Math.Abs(Asc(sTmp)))
                Next
            End If

        Catch ex As Exception
            SomeThing.ExceptionHandle(ex, "Asc2NumD")
        End Try
        Sout = Join(AArray, "")
        Return Sout
    End Function
    ''' <summary>
    ''' Style 0 writes Sign plus up to four hex digits per character, and Style 1 may split a code
    ''' into two bytes. Any other Style leaves every slot unset.
    ''' </summary>
    Public Function Asc2NumH(ByVal Smsg As String, ByVal Sign As String, ByVal Style As Integer) As String   '字符串→16进制 符号 类型
        Dim Sout As String = ""
        If Smsg = "" Then Return Sout
        Dim AArray(Len(Smsg) - 1) As String, i As Long, sTmp As String

        Try
            Select Case Style
                Case 0
                    For i = 1 To Len(Smsg)
                        Application.DoEvents()
                        sTmp = Mid(Smsg, i, 1)
                        ' Hex of a negative code has eight digits, so Right(...,4) keeps the low
                        ' 16 bits. For example, -10544 gives "FFFFD6D0" and keeps "D6D0".
                        AArray(i - 1) = Sign + Right(Hex(Asc(sTmp)), 4)
                    Next
                Case 1
                    For i = 1 To Len(Smsg)
                        Application.DoEvents()
                        sTmp = Mid(Smsg, i, 1)
                        If Asc(sTmp) >= 256 Or Asc(sTmp) < 0 Then
                            ' Codes of 256 or more, or negative, become two bytes each with its
                            ' own Sign, e.g. &HD6D0 gives Sign+"D6"+Sign+"D0".
                            AArray(i - 1) = Sign + Left(Right(Hex(Asc(sTmp)), 4), 2) + Sign + Right(Hex(Asc(sTmp)), 2)
                        Else
                            AArray(i - 1) = Sign + Right(Hex(Asc(sTmp)), 4)
                        End If
                    Next
            End Select

        Catch ex As Exception
            SomeThing.ExceptionHandle(ex, "Asc2NumH")
        End Try
        Sout = Join(AArray, "")
        Return Sout
    End Function
    ''' <summary>
    ''' Decodes hex tokens into characters with Chr. A two-digit token of 80 or more is held and
    ''' joined with the following two-digit token, so one double-byte code can be written as two
    ''' bytes.
    ''' </summary>
    Public Function NumH2Asc(ByVal Smsg As String, ByVal Sign As String) As String                                ' 16进制→字符
        Dim Sout As String = ""
        If Smsg = "" Then Return Sout
        Dim i As Long, bb As Long, tmpZifu As Boolean, Trans As Long, Num As Long
        Dim StarI As String = "", Asc2Str() As String, ASCII1 As String = ""
        ReDim Asc2Str(0)
        bb = 1
        tmpZifu = False
        Trans = 0
        Num = 1
        ' Guarantees the first character is a delimiter. tmpZifu records the added Sign, and since
        ' CInt(True) is -1, i + CInt(tmpZifu) maps positions back to the user's original text.
        If Mid(Smsg, 1, 1) <> "%" And Mid(Smsg, 1, 1) <> " " And Mid(Smsg, 1, 1) <> "," Then Smsg = Sign + Smsg : tmpZifu = True
        ' The trailing "%" closes the last token so the loop below also sees it.
        Smsg = Smsg + "%"
        For i = 1 To Len(Smsg)
            Application.DoEvents()
            StarI = Mid(Smsg, i, 1)
            ' A full validation pass runs before any conversion, so a bad character stops the call
            ' without producing output.
            If StarI >= "0" And StarI <= "9" Or StarI >= "a" And StarI <= "f" Or StarI >= "A" And StarI <= "F" Or StarI = " " Or StarI = "%" Or StarI = "," Or StarI = Sign Then
            Else
                MsgBox(String.Format("您在16进制文本框中的输入中第{0}个字符处有非法字符!请核对并改正", i + CInt(tmpZifu)), MsgBoxStyle.Information, "ASCII随心换")
                frmASC2NUM.txtNumH.Focus()
                frmASC2NUM.txtNumH.Select(i - 2, 2 + CInt(tmpZifu))
                Return CStr(i + CInt(tmpZifu))
            End If
        Next
        Try
            ' bb holds the position of the previous delimiter. Because the first character is
            ' always a delimiter, bb starts at 1.
            For i = 1 To Len(Smsg)
                Application.DoEvents()
                StarI = Mid(Smsg, i, 1)
                If StarI = "%" Or StarI = " " Or StarI = "," Or StarI = Sign Then
                    ' Two adjacent delimiters enclose no token, so only bb moves.
                    If i = bb Or i = bb + 1 Then
                        bb = i
                    Else
                        ' Trans is decremented at every token. After a held byte sets it to 2, the
                        ' very next token sees 1 and is the one that gets paired.
                        If Trans <> 0 Then Trans -= 1
                        StarI = Mid(Smsg, bb + 1, i - bb - 1)
                        bb = i
                        If Len(StarI) > 4 Then
                            MsgBox(String.Format("您输入的数据中,第{0}个字符之前处出现溢出,已忽略此处数据!", i + CInt(tmpZifu)), MsgBoxStyle.Information, "ASCII码随心换")
                        ElseIf Len(StarI) = 2 And Trans = 0 And CInt("&H" + StarI) >= 128 Then
                            ' For example, with "D6 D0": "D6" is held with Trans=2, then "D0"
                            ' lowers Trans to 1 and becomes "D6D0" on the line below.
                            Trans = 2 : ASCII1 = StarI
                        Else
                            If Trans = 1 And Len(StarI) = 2 Then StarI = ASCII1 + StarI
                            ' Slot 0 stays empty, so decoded characters start at index 1 and Join
                            ' still yields only them.
                            ReDim Preserve Asc2Str(Num) : Asc2Str(Num) = Chr(CInt("&H" + Trim(StarI))) : Num += 1
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            SomeThing.ExceptionHandle(ex, "NumH2ASC")
        End Try
        Sout = Join(Asc2Str, "")
        Return Sout
    End Function
    ''' <summary>
    ''' Decodes decimal tokens with Chr. Each token must lie from -32768 to 65535 and be at most six
    ''' characters long.
    ''' </summary>
    Public Function NumD2Asc(ByVal Smsg As String, ByVal Sign As String) As String                                ' 10进制→字符
        Dim Sout As String = ""
        If Smsg = "" Then Return Sout
        Dim i As Long, bb As Long, tmpZifu As Boolean
        Dim ikk As String
        Dim Asc2Str(0) As String
        bb = 1
        tmpZifu = False
        Dim Trans As Long
        ikk = ""
        Trans = 0
        ' Unlike the hex decoder, a leading Sign also counts as a delimiter here, so no second
        ' Sign is added.
        If Microsoft.VisualBasic.Left(Smsg, 1) <> "," And Microsoft.VisualBasic.Left(Smsg, 1) <> " " And Microsoft.VisualBasic.Left(Smsg, 1) <> "%" And Microsoft.VisualBasic.Left(Smsg, 1) <> Sign Then Smsg = Sign + Smsg : tmpZifu = True
        Smsg = Smsg + Sign
        For i = 1 To Len(Smsg)
            Application.DoEvents()
            ikk = Mid(Smsg, i, 1)
            ' "-" is allowed for negative codes, but a token such as "-" alone or "1-2" is only
            ' caught by the cast below.
            If ikk >= "0" And ikk <= "9" Or ikk = " " Or ikk = "," Or ikk = "%" Or ikk = "-" Or ikk = Sign Then

            Else
                MsgBox(String.Format("您在10进制文本框中的输入中第{0}个字符处有非法字符!请核对并改正", i + CInt(tmpZifu)), MsgBoxStyle.Information, "ASCII随心换")
                frmASC2NUM.txtNumD.Focus()
                frmASC2NUM.txtNumD.Select(i - 2, 2 + CInt(tmpZifu))
                Return CStr(i + CInt(tmpZifu))
            End If
        Next
        Try
            For i = 1 To Len(Smsg)
                Application.DoEvents()
                ikk = Mid(Smsg, i, 1)
                If ikk = "," Or ikk = " " Or ikk = "%" Or ikk = Sign Then
                    If i = bb Or i = bb + 1 Then
                        bb = i
                    Else
                        ikk = Mid(Smsg, bb + 1, i - bb - 1)

                        If CDbl(Trim(ikk)) < -32768 Or CDbl(Trim(ikk)) > 65535 Or Len(ikk) > 6 Then
                            MsgBox(String.Format("您输入的数据中,第{0}个字符之前处出现溢出,已忽略此处数据!", i + CInt(tmpZifu)), MsgBoxStyle.Information, "ASCII码随心换")
                            ' Trans still advances, so the skipped index is left empty in the
                            ' array.
                            bb = i : Trans += 1

                        Else
                            ' Values 129 to 32768 reach Chr negated, e.g. "200" becomes Chr(-200);
                            ' 128 and below, and 32769 to 65535, pass unchanged.
                            If CInt(ikk) > 128 And CInt(ikk) <= 32768 Then       '溢出指定在范围内反 在范围外正向循环溢出
                                ikk = "-" + ikk
                            End If

                            ' Trans is the next free index starting at 0. Chr receives the trimmed
                            ' text, which is converted implicitly to a number.
                            ReDim Preserve Asc2Str(Trans) : Asc2Str(Trans) = Chr(Trim(ikk)) : bb = i : Trans += 1
                        End If
                    End If
                End If
            Next
        Catch ex As InvalidCastException
            ' For example, "65,-" becomes ",65,-,", and the token "-" (bb=4, i=6) fails CDbl. The
            ' call returns "3", and Select(3,1) highlights the "-" in the original text.
            Sout = CStr(bb + CInt(tmpZifu))
            MsgBox(String.Format("您输入的数据中,第{0}个字符处出错,请改正", bb + CInt(tmpZifu)), MsgBoxStyle.Information, Application.ProductName)
            frmASC2NUM.txtNumD.Focus()
            frmASC2NUM.txtNumD.Select(bb + CInt(tmpZifu), i - bb - 1)
            Return Sout
        Catch ex As Exception
            SomeThing.ExceptionHandle(ex, "NumD2ASC")
            Return Sout
        End Try
        Return Join(Asc2Str, "")
    End Function
    ''' <summary>
    ''' Decodes hex tokens of up to four digits with ChrW. For example, "4E2D,41" gives U+4E2D
    ''' followed by "A".
    ''' </summary>
    Public Function Uni2Asc(ByVal Smsg As String, ByVal Sign As String) As String                               ' Unicode→字符
        Dim Sout As String = ""
        Dim i As Long, bb As Long, tmpZifu As Boolean, AscII() As String, ikk As String, Num As Long
        If Smsg = "" Then Return Sout
        ReDim AscII(0) : bb = 1 : tmpZifu = False : Num = 1
        If Microsoft.VisualBasic.Left(Smsg, 1) <> "," And Microsoft.VisualBasic.Left(Smsg, 1) <> " " And Microsoft.VisualBasic.Left(Smsg, 1) <> "%" And Microsoft.VisualBasic.Left(Smsg, 1) <> Sign Then Smsg = Sign + Smsg : tmpZifu = True
        Smsg = Smsg + Sign
        For i = 1 To Len(Smsg)
            Application.DoEvents()
            ikk = Mid(Smsg, i, 1)
            If ikk >= "0" And ikk <= "9" Or ikk >= "a" And ikk <= "f" Or ikk >= "A" And ikk <= "F" Or ikk = " " Or ikk = "%" Or ikk = "," Or ikk = Sign Then
            Else
                MsgBox(String.Format("您在Unicode文本框中的输入中第{0}个字符处有非法字符!请核对并改正", i + CInt(tmpZifu)), MsgBoxStyle.Information, "ASCII随心换")
                frmASC2NUM.txtUni.Focus()
                frmASC2NUM.txtUni.Select(i - 2, 2 + CInt(tmpZifu))
                Return CStr(i + CInt(tmpZifu))
            End If
        Next
        Try
            For i = 1 To Len(Smsg)
                Application.DoEvents()
                ikk = Mid(Smsg, i, 1)
                If ikk = "%" Or ikk = " " Or ikk = "," Or ikk = Sign Then
                    If i = bb Or i = bb + 1 Then
                        bb = i
                    Else
                        ikk = Mid(Smsg, bb + 1, i - bb - 1)
                        bb = i
                        ' Five or more hex digits cannot fit one UTF-16 code unit here, so that
                        ' token is reported and dropped.
                        If Len(ikk) > 4 Then
                            MsgBox(String.Format("您输入的数据中,第{0}个字符之前处出现溢出,已忽略此处数据!", i + CInt(tmpZifu)), MsgBoxStyle.Information, "ASCII码随心换")
                        Else
                            ' As in the hex decoder, slot 0 stays empty and characters fill from
                            ' index 1.
                            ReDim Preserve AscII(Num) : AscII(Num) = ChrW(CInt("&H" + Trim(ikk))) : Num += 1
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            SomeThing.ExceptionHandle(ex, "Uni2ASC")
        End Try
        Return Join(AscII, "")
    End Function
    ''' <summary>
    ''' Returns Smsg with every character equal to BeRePlace swapped for RePlace. For example,
    ''' Convert("a,b", " ", ",") gives "a b".
    ''' </summary>
    Public Function Convert(ByVal Smsg As String, ByVal RePlace As String, ByVal BeRePlace As String) As String
        Dim Pout As String = ""
        Dim SOut As String = ""
        If Smsg = "" Then Return SOut
        Dim PArray(Len(Smsg) - 1) As String, i As Long
        Try
            For i = 1 To Len(Smsg)
                Application.DoEvents()
                Pout = Mid(Smsg, i, 1)
                ' Each comparison is against a single character, so a BeRePlace longer than one
                ' character never matches and the text comes back unchanged.
                If Pout = BeRePlace Then
                    PArray(i - 1) = (RePlace)
                Else
                    PArray(i - 1) = Pout
                End If
            Next
        Catch ex As Exception
            SomeThing.ExceptionHandle(ex, "Convert")
        End Try
        SOut = Join(PArray, "")
        Return SOut
    End Function
End Module
