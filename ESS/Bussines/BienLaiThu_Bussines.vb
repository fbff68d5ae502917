Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The receipts of fees paid on enrolment (ACC_BienLaiThu, a line per fee in ACC_BienLaiThuChiTiet), by term.</summary>
    Public Class BienLaiThu_Bussines
        Private Shared Function Ky(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String) As List(Of SqlParameter)
            Return New List(Of SqlParameter) From {New SqlParameter("@Hoc_ky", CObj(Hoc_ky)), New SqlParameter("@Nam_hoc", Nam_hoc)}
        End Function

        ''' <summary>
        ''' The lines of that fee on the term's uncancelled receipts: Ma_sv, Ho_ten, Ngay_sinh,
        ''' Ten_nganh (the major of the student's class), Ten_thu_chi, So_phieu, So_tien, Ngay_thu, Nguoi_thu.
        ''' </summary>
        Public Function TongHop_TungKhoanThu_NhapHoc(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal ID_thu_chi As Integer) As DataTable
            Dim p = Ky(Hoc_ky, Nam_hoc)
            p.Add(New SqlParameter("@ID_thu_chi", CObj(ID_thu_chi)))
            Return Connect.SelectTableSP("ACC_BienLaiThu_TongHop_KhoanThu", p.ToArray())
        End Function

        ''' <summary>The term's receipts, cancelled ones too (Huy_phieu), with an empty Tong_tien_thu.</summary>
        Public Function Load_BienLaiThu_DanhSachSV(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String) As DataTable
            Return Connect.SelectTableSP("ACC_BienLaiThu_DanhSachSV", Ky(Hoc_ky, Nam_hoc).ToArray())
        End Function

        ''' <summary>The fees (ID_thu_chi, Ten_thu_chi) on the term's receipts.</summary>
        Public Function Load_BienLaiThu_DanhSach_KhoanThu(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String) As DataTable
            Return Connect.SelectTableSP("ACC_BienLaiThu_DanhSach_KhoanThu", Ky(Hoc_ky, Nam_hoc).ToArray())
        End Function

        ''' <summary>Every fee line (ID_sv, ID_bien_lai, ID_thu_chi, So_tien_thu) of the term's receipts.</summary>
        Public Function Load_BienLaiThu_DanhSach_KhoanThuTheoSV(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String) As DataTable
            Return Connect.SelectTableSP("ACC_BienLaiThu_DanhSach_KhoanThuTheoSV", Ky(Hoc_ky, Nam_hoc).ToArray())
        End Function
    End Class
End Namespace
