Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program once for all tests, as its users start it: My.Application's Main on its own
''' UI thread, which shows the default instance of frmASC2NUM. Tests act on that thread through
''' Invoke.
''' </summary>
Public Class AppFixture
    Implements IDisposable

    Public ReadOnly Form As frmASC2NUM
    Private ReadOnly uiThread As Thread

    Public Sub New()
        uiThread = New Thread(Sub() Global.WindowsApplication1.My.MyApplication.Main(New String() {}))
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        Dim started = Date.Now
        Do While Form Is Nothing
            If (Date.Now - started).TotalSeconds > 30 Then Throw New TimeoutException("the main window did not open")
            Thread.Sleep(50)
            Form = Application.OpenForms.OfType(Of frmASC2NUM)().FirstOrDefault(Function(f) f.IsHandleCreated)
        Loop
        ' Load fades the window in from Opacity 0 to 1.
        WaitFor(Function() Form.Opacity = 1)
    End Sub

    ''' <summary>Runs the action on the UI thread; a dialog that it opens is closed and fails the test.</summary>
    Public Sub Run(ByVal action As Action)
        Dim box = Dialog(action)
        If box IsNot Nothing Then Throw New Xunit.Sdk.XunitException("unexpected dialog: " & TextOf(box))
    End Sub

    Public Function [Get](Of T)(ByVal func As Func(Of T)) As T
        Return CType(Form.Invoke(func), T)
    End Function

    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim started = Date.Now
        Do Until [Get](condition)
            If (Date.Now - started).TotalSeconds > 10 Then Throw New TimeoutException("condition not met")
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Presses the text-to-codes button once the code boxes have been painted. Its three threads
    ''' write the boxes directly, and under Mono a box must not be painting meanwhile, which is how
    ''' a user meets them: painted long before the click.
    ''' </summary>
    Public Sub ToCodes()
        Run(Sub()
                For Each box In {Form.txtNumH, Form.txtNumD, Form.txtUni}
                    box.Update()
                Next
                Form.btnASC2NUM.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Puts text into a code box, presses its button and returns what the text box got.</summary>
    Public Function Back(ByVal box As TextBox, ByVal button As Button, ByVal text As String) As String
        Run(Sub()
                box.Text = text
                button.PerformClick()
            End Sub)
        Return [Get](Function() Form.txtAscii.Text)
    End Function

    ''' <summary>Empties the four boxes and puts back the designer's separators and options.</summary>
    Public Sub Fresh()
        Run(Sub()
                Form.btnClear.PerformClick()
                Form.txtNumHSign.Text = "%" : Form.txtNumDSign.Text = "," : Form.txtUniSign.Text = ","
                Form.cbxNumH.Checked = False : Form.cbxNumD.Checked = True
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread while a timer there answers the first modal dialog that
    ''' opens: it types the reply into an input box and presses OK, or closes any other dialog.
    ''' Any later dialog is closed too. Returns the first dialog, or Nothing when none came.
    ''' </summary>
    Public Function Dialog(ByVal action As Action, Optional ByVal reply As String = Nothing) As Form
        Return [Get](Function()
                         Dim seen As Form = Nothing
                         Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                         AddHandler timer.Tick,
                             Sub()
                                 Dim shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                 If shown Is Nothing Then Return
                                 Dim box = shown.Controls.OfType(Of TextBox)().FirstOrDefault()
                                 If seen Is Nothing AndAlso reply IsNot Nothing AndAlso box IsNot Nothing Then
                                     box.Text = reply
                                     shown.AcceptButton.PerformClick()
                                 Else
                                     shown.Close()
                                 End If
                                 If seen Is Nothing Then seen = shown
                             End Sub
                         timer.Start()
                         Try
                             action()
                         Finally
                             timer.Dispose()
                         End Try
                         Return seen
                     End Function)
    End Function

    ''' <summary>Runs the action and returns the text of the message box it showed.</summary>
    Public Function Message(ByVal action As Action) As String
        Dim box = Dialog(action)
        Assert.NotNull(box)
        Return TextOf(box)
    End Function

    Private Shared Function TextOf(ByVal box As Form) As String
        Dim field = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
    End Function

    ''' <summary>Raises a control's event as the user would, through its protected On... method.</summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    Public Shared Function Pixel(ByVal image As System.Drawing.Image) As System.Drawing.Color
        Return DirectCast(image, System.Drawing.Bitmap).GetPixel(6, 6)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Invoke(New Action(Sub() Application.Exit()))
        uiThread.Join(TimeSpan.FromSeconds(20))
    End Sub
End Class

<CollectionDefinition("program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of AppFixture)
End Class
