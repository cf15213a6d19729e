''' <summary>The rules and error paths of Core that the conversion jobs rest on, through the window.</summary>
<Collection("program")>
Public Class RuleTests
    Private ReadOnly app As AppFixture
    Private ReadOnly f As frmASC2NUM

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        f = fixture.Form
        app.Fresh()
    End Sub

    ''' <summary>
    ''' Joins the error message, what the text box received and the code box's selection start and
    ''' length. This shows the error text, the position it wrote and the part it selected.
    ''' </summary>
    Private Function BadCharacter(ByVal box As TextBox, ByVal button As Button) As String
        Dim message = app.Message(Sub() button.PerformClick())
        Return String.Join("|", message, app.Get(Function() f.txtAscii.Text), app.Get(Function() box.SelectionStart & "," & box.SelectionLength))
    End Function

    <Fact>
    Public Sub BadCharacterInEachCodeBox()
        app.Run(Sub() f.txtNumH.Text = "41G2")
        ' G is the third character. The expected text is 3 and the expected selection is index 2,
        ' length 1.
        Assert.Equal("您在16进制文本框中的输入中第3个字符处有非法字符!请核对并改正|3|2,1", BadCharacter(f.txtNumH, f.btnNumH2ASC))
        app.Run(Sub() f.txtNumD.Text = "6x")
        Assert.Equal("您在10进制文本框中的输入中第2个字符处有非法字符!请核对并改正|2|1,1", BadCharacter(f.txtNumD, f.btnNumD2ASC))
        app.Run(Sub() f.txtUni.Text = ",00G1")
        Assert.Equal("您在Unicode文本框中的输入中第4个字符处有非法字符!请核对并改正|4|2,2", BadCharacter(f.txtUni, f.btnUni2ASC))
    End Sub

    <Fact>
    Public Sub TokenTooLongIsDroppedAndTheRestConverted()
        app.Run(Sub() f.txtNumH.Text = "%41%12345%42")
        ' The token 12345 ends before the 10th character, the separator after it. It is dropped
        ' with a message, and 41 and 42 still give AB.
        Assert.Equal("您输入的数据中,第10个字符之前处出现溢出,已忽略此处数据!", app.Message(Sub() f.btnNumH2ASC.PerformClick()))
        Assert.Equal("AB", app.Get(Function() f.txtAscii.Text))
        app.Run(Sub() f.txtNumD.Text = "65,70000,66")
        ' 70000 ends before the 9th character and is skipped the same way, leaving 65 and 66.
        Assert.Equal("您输入的数据中,第9个字符之前处出现溢出,已忽略此处数据!", app.Message(Sub() f.btnNumD2ASC.PerformClick()))
        Assert.Equal("AB", app.Get(Function() f.txtAscii.Text))
    End Sub

    <Fact>
    Public Sub DecimalTokenThatIsNoNumber()
        app.Run(Sub() f.txtNumD.Text = "65,6-5")
        Assert.Equal("您输入的数据中,第3个字符处出错,请改正", app.Message(Sub() f.btnNumD2ASC.PerformClick()))
        ' Besides the message, the position 3 goes into the text box and the bad token 6-5 stays
        ' selected in the decimal box.
        Assert.Equal("3", app.Get(Function() f.txtAscii.Text))
        Assert.Equal("6-5", app.Get(Function() f.txtNumD.SelectedText))
    End Sub

    <Fact>
    Public Sub EmptyInputGivesEmptyOutputAndNoMessage()
        app.Run(Sub()
                    ' Seeds x into every box, so that empty boxes afterwards show they were
                    ' rewritten and not left alone.
                    f.txtNumH.Text = "x" : f.txtNumD.Text = "x" : f.txtUni.Text = "x"
                End Sub)
        app.ToCodes()
        app.WaitFor(Function() f.txtNumH.Text = "" AndAlso f.txtNumD.Text = "" AndAlso f.txtUni.Text = "")
        For Each pair In {Tuple.Create(f.txtNumH, f.btnNumH2ASC), Tuple.Create(f.txtNumD, f.btnNumD2ASC), Tuple.Create(f.txtUni, f.btnUni2ASC)}
            app.Run(Sub() f.txtAscii.Text = "x")
            ' Returns Nothing when no dialog opened, so empty input must convert silently.
            Assert.Null(app.Dialog(Sub()
                                       pair.Item1.Text = ""
                                       pair.Item2.PerformClick()
                                   End Sub))
            Assert.Equal("", app.Get(Function() f.txtAscii.Text))
        Next
    End Sub

    <Fact>
    Public Sub SeparatorsInARowAreSkipped()
        ' Doubled separators and spaces between tokens are skipped, not treated as errors.
        Assert.Equal("AB", app.Back(f.txtNumH, f.btnNumH2ASC, "%41%% 42"))
        Assert.Equal("AB", app.Back(f.txtNumD, f.btnNumD2ASC, ",65,, 66"))
        Assert.Equal("AB", app.Back(f.txtUni, f.btnUni2ASC, ",0041,, 0042"))
    End Sub

    <Fact>
    Public Sub HexadecimalLeadByteWithoutSecondByteIsDropped()
        ' A lead byte with no second byte is dropped, not shown or reported.
        Assert.Equal("A", app.Back(f.txtNumH, f.btnNumH2ASC, "%41%D6"))
    End Sub

    <Fact>
    Public Sub HexadecimalStyleOtherThanZeroOrOneGivesNothing()
        app.Run(Sub()
                    f.txtNumH.Text = "x" : f.txtNumD.Text = ""
                    ' With a third check state, the hexadecimal box is expected to end up empty.
                    ' The decimal box reaching ",65" shows that the conversion itself ran.
                    f.cbxNumH.CheckState = CheckState.Indeterminate
                    f.txtAscii.Text = "A"
                End Sub)
        app.ToCodes()
        app.WaitFor(Function() f.txtNumH.Text = "" AndAlso f.txtNumD.Text = ",65")
    End Sub
End Class
