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
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If TypeOf f Is frmASC2NUM AndAlso f.IsHandleCreated Then Form = f
            Next
        Loop
        ' Load fades the window in from Opacity 0 to 1.
        WaitFor(Function() Form.Opacity = 1)
    End Sub

    Public Sub Run(ByVal action As Action)
        Form.Invoke(action)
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
    ''' Runs the action on the UI thread while a timer there answers the first dialog whose title is
    ''' caption: a message box is closed and its text returned; an input box gets the answer and OK.
    ''' Returns Nothing when no such dialog came.
    ''' </summary>
    Public Function Answer(ByVal caption As String, ByVal action As Action, Optional ByVal reply As String = Nothing) As String
        Return [Get](Function()
                         Dim seen As String = Nothing
                         Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                         AddHandler timer.Tick, Sub()
                                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                        If f.Text <> caption OrElse seen IsNot Nothing Then Continue For
                                                        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                        If field IsNot Nothing Then
                                                            seen = CStr(field.GetValue(f))
                                                            f.Close()
                                                        Else
                                                            seen = f.Text
                                                            f.Controls.OfType(Of TextBox)().First().Text = reply
                                                            f.AcceptButton.PerformClick()
                                                        End If
                                                    Next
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

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Sub() Application.Exit())
        uiThread.Join(TimeSpan.FromSeconds(20))
    End Sub
End Class

<CollectionDefinition("program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of AppFixture)
End Class
