Partial Module Program
    ''' <summary>
    ''' The arguments after the screen's name for a screen made only with them (a dialog whose
    ''' opener is absent: lorlaVia_DanhSachGiaoVienChuNhiem_ChonGiaoVien 3), each converted to
    ''' the type of the constructor's parameter; Nothing (the constructor without arguments) when
    ''' the screen has no constructor taking that many.
    ''' </summary>
    Private Function ConstructorArguments(ByVal screenType As Type, ByVal values As String()) As Object()
        Dim c = screenType.GetConstructors().FirstOrDefault(Function(x) values.Length > 0 AndAlso x.GetParameters().Length = values.Length)
        If c Is Nothing Then Return Nothing
        Return c.GetParameters().Select(Function(p, i) Convert.ChangeType(values(i), p.ParameterType)).ToArray()
    End Function
End Module
