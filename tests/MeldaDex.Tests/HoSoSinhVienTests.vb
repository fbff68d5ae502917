Imports MeldaDex

''' <summary>The student record form: it has no code of its own, so its job is to open from the start with its tabs.</summary>
Public Class HoSoSinhVienTests

    <Fact>
    Public Sub HoSoSinhVien_OpensFromTheStartWithItsEightTabsAndButtons()
        Assert.Contains("lorlaVia_HoSoSinhVien", Program.ScreenNames())
        Using f As New lorlaVia_HoSoSinhVien
            f.Show()
            Assert.Equal("HỒ SƠ SINH VIÊN", f.Text)
            Assert.Equal({"Lý lịch", "Lý lịch bổ sung", "Học tập", "Rèn luyện", "Tài chính", "Hoạt động khác", "Thông tin tốt nghiệp", "Quá trình vào ra"},
                         f.tabHoSoSinhVien.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
            Assert.Same(f.tabLy_lich, f.tabHoSoSinhVien.SelectedTab)
            Assert.True(f.txtMa_sv.Visible)
            Assert.Equal({"Lưu", "Xóa", "Chuyển lớp", "Thoát"}, {f.cmdSave.Text, f.cmdDelete.Text, f.cmdRemove.Text, f.cmdExit.Text})
        End Using
    End Sub
End Class
