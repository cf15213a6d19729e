''' <summary>
''' The program's error report and its link opener.
''' </summary>
Module SomeThing
    ''' <summary>
    ''' Shows the user a message box that names the procedure and gives the exception's message.
    ''' </summary>
    Public Sub ExceptionHandle(ByVal ex As Exception, ByVal ProcedureName As String)
        MsgBox(String.Format("过程 {0} 出错:{1}{2}", ProcedureName, vbNewLine, ex.Message), MsgBoxStyle.Critical, "ASCII码随心换")
    End Sub
    ''' <summary>
    ''' Opens the URL in the user's browser; a failure goes to ExceptionHandle, so that it does not
    ''' end the program from inside an event handler.
    ''' </summary>
    Public Sub OpenLink(ByVal url As String)
        Try
            Process.Start(url)
        Catch ex As Exception
            ExceptionHandle(ex, "OpenLink")
        End Try
    End Sub
End Module
