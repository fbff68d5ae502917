Imports ESSReports

''' <summary>
''' The class sizes on a day (lorlaVia_ThongKeSiSo_New): a row per class, or per trade, with its
''' students, men and women, grouped by the chosen field and within it by the detail field (each
''' group headed by its label and value, and totalled).
''' </summary>
Public Class STU_ThongKe_SiSo_New
    Inherits BaoCaoThongKe

    Public Sub New(ByVal dv As DataView, ByVal Tieu_de1 As String, ByVal groupFieldTop As String, ByVal groupFieldDetail As String,
                   ByVal topLabel As String, ByVal detailLabel As String)
        MyBase.New(dv, False, {"THỐNG KÊ SĨ SỐ HỌC SINH SINH VIÊN", Tieu_de1},
                   {Cot("Lớp / Nghề", "Ten_lop", 170, True),
                    Cot("Chuyên ngành", "Chuyen_nganh", 200, True),
                    Cot("Khóa", "Khoa_hoc", 50),
                    Cot("Sĩ số", "Si_so", 60),
                    Cot("Nam", "Nam", 60),
                    Cot("Nữ", "Nu", 60)},
                   {"Si_so", "Nam", "Nu"}, {groupFieldTop, groupFieldDetail}, {topLabel, detailLabel})
    End Sub

    Public Sub setGroupVisable(ByVal visible As Boolean)
        HienNhom(visible)
    End Sub
End Class
