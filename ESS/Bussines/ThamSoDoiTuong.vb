Imports System.Data.SqlClient

Namespace ESS.Bussines
    Friend Module ThamSoDoiTuong
        ''' <summary>A parameter @Name per public property of the object, with its value.</summary>
        Friend Function ThamSo(ByVal obj As Object) As SqlParameter()
            Return obj.GetType().GetProperties().Select(Function(p) New SqlParameter("@" & p.Name, p.GetValue(obj))).ToArray()
        End Function
    End Module
End Namespace
