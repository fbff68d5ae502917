-- The user the settings name (UserName = admin), so that the start can sign in, the screens
-- whose buttons SetQuyenTruyCap enables (SYS_ChucNang numbers them for gFunctionID), and the
-- admin's rights on each of them.
-- The admin is in the administrators' group and sees every class.
INSERT INTO SYS_NguoiDung (UserName, FullName, UserGroup, Tat_ca_lop) VALUES ('admin', 'Quản trị hệ thống', -1, 1);

INSERT INTO SYS_ChucNang (Ten_man_hinh) VALUES
    ('frmEDU_DanhSach_CanBoLop'), ('lorlaVia_CCCD'), ('lorlaVia_CanBoLop'), ('lorlaVia_DanhHieuThiDuaTapThe'),
    ('lorlaVia_DanhSachSinhVienKTX'), ('lorlaVia_DanhSachSinhVien_CCCD'), ('lorlaVia_DanhSachSinhVien_DoiTuongMienGiam'),
    ('lorlaVia_DanhSachSinhVien_DoiTuongTroCap'), ('lorlaVia_DanhSachSinhVien_KyLuat'), ('lorlaVia_DanhSachSinhVien_NVQS'),
    ('lorlaVia_DanhSachSinhVien_NoHocPhi'), ('lorlaVia_DanhSach_PhongHoc'), ('lorlaVia_HoTroNhapDiemTuExcel'),
    ('lorlaVia_Import_DoiTuongHocBong'), ('lorlaVia_LoaiThuChiChiTiet'), ('lorlaVia_NgoaiTruSua'),
    ('lorlaVia_NgoaiTruXemQuaTrinh'), ('lorlaVia_PhanLopChoSinhVien'), ('lorlaVia_QDHocBong'),
    ('lorlaVia_QuanLyTheSinhVien'), ('lorlaVia_XoaAnKyLuat');

INSERT INTO SYS_QuyenTruyCap (UserID, ID_chuc_nang, Luu, Them, Sua, Xoa)
SELECT n.UserID, c.ID_chuc_nang, 1, 1, 1, 1 FROM SYS_NguoiDung n CROSS JOIN SYS_ChucNang c WHERE n.UserName = 'admin';

-- Discipline, emulation titles, class officers, form teachers, status decisions: the values the
-- code names by number (the classes' titles 1 and 3; the decision types 4 and 5).
INSERT INTO STU_DanhHieu (ID_danh_hieu, Danh_hieu) VALUES (1, 'Tiên tiến'), (3, 'Xuất sắc');
INSERT INTO dmLoaiQuyetDinh (ID_qd, Ten_qd) VALUES
    (1, 'Ngừng học-Bảo lưu'), (2, 'Thôi học-Xóa tên'), (3, 'Chuyển trường'), (4, 'Xét học tiếp'), (5, 'Chuyển lớp');

-- A programme, a province and a campus, the catalogue rows without which the document
-- catalogue (SelectedIndex = 0 on the programmes), the registration form (the districts of the
-- province shown) and the dormitory moves (SelectedIndex = 0 on the campuses) can't open.
INSERT INTO STU_He (Ten_he) VALUES ('Chính quy');
INSERT INTO STU_Tinh (Ten_tinh) VALUES ('Hà Nội');
INSERT INTO PLAN_COSODAOTAO (Ten_co_so) VALUES ('Cơ sở chính');
