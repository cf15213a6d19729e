<Collection("program")>
Public Class ConverterTests
    Private ReadOnly app As AppFixture
    Private ReadOnly f As frmASC2NUM

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        f = fixture.Form
    End Sub

    <Fact>
    Public Sub TextToCodesAndBack()
        app.Run(Sub()
                    f.btnClear.PerformClick()
                    f.txtAscii.Text = "AB"
                    f.btnASC2NUM.PerformClick()
                End Sub)
        app.WaitFor(Function() f.txtNumH.Text <> "" AndAlso f.txtNumD.Text <> "" AndAlso f.txtUni.Text <> "")
        Assert.Equal("%41%42", app.Get(Function() f.txtNumH.Text))
        Assert.Equal(",65,66", app.Get(Function() f.txtNumD.Text))
        Assert.Equal(",0041,0042", app.Get(Function() f.txtUni.Text))
        app.Run(Sub()
                    f.txtAscii.Text = ""
                    f.btnNumH2ASC.PerformClick()
                End Sub)
        Assert.Equal("AB", app.Get(Function() f.txtAscii.Text))
    End Sub
End Class
