''' <summary>The program's message box.</summary>
Public Module mdlMsg
    ''' <summary>Shows a message (a String, or an Exception's message) and returns the button pressed.</summary>
    Public Function Thongbao(ByVal msg As Object, ByVal style As MsgBoxStyle, ByVal title As String, Optional ByVal align As ContentAlignment = ContentAlignment.MiddleCenter) As MsgBoxResult
        If TypeOf msg Is Exception Then msg = CType(msg, Exception).Message
        Return MsgBox(CStr(msg), style, title)
    End Function
End Module
