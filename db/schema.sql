-- MeldaDex database (PostgreSQL in place of SQL Server): the tables and columns the program
-- uses, named as the code spells them (unquoted, so PostgreSQL folds them to lower case).
-- SQL Server's bit columns are smallint; identity columns are serial.

-- Users, functions, rights and the user-event log (the start, SetQuyenTruyCap, SaveLog).
CREATE TABLE SYS_NguoiDung (
    UserID serial PRIMARY KEY,
    UserName varchar(50) NOT NULL UNIQUE,
    FullName varchar(200),
    UserGroup int NOT NULL DEFAULT 0,          -- -1: the system administrators' group
    ID_phong int NOT NULL DEFAULT 0,           -- the user's office (1: the training office)
    ID_Bomon int NOT NULL DEFAULT 0,
    ID_khoa int NOT NULL DEFAULT 0,
    Tat_ca_lop smallint NOT NULL DEFAULT 0     -- 1: the user may see every class
);

-- The user's roles (ID_vai_tro 1: administrator).
CREATE TABLE SYS_VaiTro (
    ID_vai_tro serial PRIMARY KEY,
    Ten_vai_tro varchar(100) NOT NULL
);

CREATE TABLE SYS_NguoiDung_VaiTro (
    UserID int NOT NULL REFERENCES SYS_NguoiDung,
    ID_vai_tro int NOT NULL REFERENCES SYS_VaiTro,
    PRIMARY KEY (UserID, ID_vai_tro)
);

CREATE TABLE SYS_ChucNang (
    ID_chuc_nang serial PRIMARY KEY,
    Ten_man_hinh varchar(100) NOT NULL UNIQUE
);

CREATE TABLE SYS_QuyenTruyCap (
    UserID int NOT NULL REFERENCES SYS_NguoiDung,
    ID_chuc_nang int NOT NULL REFERENCES SYS_ChucNang,
    Luu smallint NOT NULL DEFAULT 0,
    Them smallint NOT NULL DEFAULT 0,
    Sua smallint NOT NULL DEFAULT 0,
    Xoa smallint NOT NULL DEFAULT 0,
    PRIMARY KEY (UserID, ID_chuc_nang)
);

CREATE TABLE SYS_SuKienNguoiDung (
    ID_su_kien serial PRIMARY KEY,
    UserName varchar(50),
    May_tram varchar(100),
    Thoi_diem timestamp NOT NULL DEFAULT now(),
    Noi_dung text,
    Chuc_nang int,
    ID_phan_he smallint,
    Loai_su_kien int
);

-- Saved report layouts.
CREATE TABLE SYS_DynamicReport (
    ID_bao_cao serial PRIMARY KEY,
    Ten_bao_cao varchar(200) NOT NULL
);

-- Staff.
CREATE TABLE Plan_GiaoVien (
    ID_cb serial PRIMARY KEY,
    UserID int,
    FullName varchar(200),
    SDT varchar(50),
    Email varchar(100),
    Ten_dv varchar(200)                        -- the teacher's unit
);

-- Catalogues every area joins. The code names some of them twice (STU_He and dmHe, STU_Khoa
-- and dmKhoa, ...): the table carries the STU_ name and a view the other, so that both
-- spellings read and write the same rows (TRUNCATE takes the table's name).
CREATE TABLE STU_He (
    ID_he serial PRIMARY KEY,
    Ma_he varchar(20),
    Ten_he varchar(100) NOT NULL,
    Quy_che smallint NOT NULL DEFAULT 0,       -- 0: by school year, 1: by credits
    Loai_dao_tao varchar(100),
    Ten_bac_hoc varchar(100)
);
CREATE VIEW dmHe AS SELECT * FROM STU_He;

CREATE TABLE STU_Khoa (
    ID_khoa serial PRIMARY KEY,
    Ma_khoa varchar(20),
    Ten_khoa varchar(200) NOT NULL
);
CREATE VIEW dmKhoa AS SELECT * FROM STU_Khoa;

CREATE TABLE STU_Nganh (
    ID_nganh serial PRIMARY KEY,
    Ma_nganh varchar(20),
    Ten_nganh varchar(200) NOT NULL
);
CREATE VIEW dmNganh AS SELECT * FROM STU_Nganh;

CREATE TABLE STU_ChuyenNganh (
    ID_chuyen_nganh serial PRIMARY KEY,
    Ma_chuyen_nganh varchar(20),
    Chuyen_nganh varchar(200) NOT NULL,
    ID_nganh int,
    Sau_dai_hoc smallint NOT NULL DEFAULT 0
);
CREATE VIEW dmChuyenNganh AS SELECT * FROM STU_ChuyenNganh;

CREATE TABLE STU_GioiTinh (
    ID_gioi_tinh int PRIMARY KEY,
    Gioi_tinh varchar(20) NOT NULL
);
CREATE VIEW dmGioiTinh AS SELECT * FROM STU_GioiTinh;

CREATE TABLE STU_Tinh (
    ID_tinh serial PRIMARY KEY,
    Ten_tinh varchar(100) NOT NULL
);
CREATE VIEW dmTinh AS SELECT * FROM STU_Tinh;

CREATE TABLE STU_Huyen (
    ID_huyen serial PRIMARY KEY,
    Ten_huyen varchar(100) NOT NULL,
    ID_tinh int
);
CREATE VIEW dmHuyen AS SELECT * FROM STU_Huyen;

CREATE TABLE STU_Xa (
    ID_xa serial PRIMARY KEY,
    Xa_phuong_tt varchar(100) NOT NULL,
    ID_huyen int
);
CREATE VIEW dmXaPhuong AS SELECT * FROM STU_Xa;

CREATE TABLE STU_QuocTich (
    ID_quoc_tich serial PRIMARY KEY,
    Quoc_tich varchar(100) NOT NULL
);
CREATE VIEW dmQuocTich AS SELECT ID_quoc_tich AS ID, ID_quoc_tich, Quoc_tich FROM STU_QuocTich;

CREATE TABLE STU_DanToc (
    ID_dan_toc serial PRIMARY KEY,
    Ma_dan_toc varchar(10),
    Dan_toc varchar(50) NOT NULL
);

-- A student's state in the class list (STU_DanhSach.Trang_thai; 0: studying).
CREATE TABLE dmTrangThaiHoc (
    ID_tt int PRIMARY KEY,
    Trang_thai varchar(100) NOT NULL
);

-- The exemption category of a student (STU_HoSoSinhVien.ID_doi_tuong_mien_giam; 0: none).
CREATE TABLE STU_DoiTuongMienGiam (
    ID_doi_tuong_mien_giam serial PRIMARY KEY,
    Doi_tuong_mien_giam varchar(200) NOT NULL
);

-- Students, classes and the class list.
CREATE TABLE STU_Lop (
    ID_lop serial PRIMARY KEY,
    Ten_lop varchar(100) NOT NULL,
    ID_he int,
    ID_khoa int,
    ID_chuyen_nganh int,
    Khoa_hoc int,
    Nien_khoa varchar(20),                     -- e.g. 2022-2026
    ID_dt int,                                 -- the training programme
    ID_co_so_dt int,
    Ra_truong smallint NOT NULL DEFAULT 0,     -- 1: the class has left school
    ThoiGianDaoTao numeric(4,1),
    ThongTu_QuyChe varchar(100),
    ID_cb int                                  -- the homeroom teacher (Plan_GiaoVien)
);

CREATE TABLE STU_HoSoSinhVien (
    ID_sv serial PRIMARY KEY,
    Ma_sv varchar(20) NOT NULL,
    Ho_ten varchar(100) NOT NULL,
    Ngay_sinh timestamp,
    ID_gioi_tinh int,
    CMND varchar(20),
    Ngay_cap timestamp,
    Noi_cap varchar(200),
    Email varchar(100),
    DienThoai_CaNhan varchar(50),
    Dia_chi_tt varchar(300),
    Xa_phuong_tt varchar(100),
    ID_tinh_tt int,
    ID_tinh_ns int,
    Que_quan varchar(300),
    ID_quoc_tich int,
    Ngay_nhap_hoc timestamp,
    ID_doi_tuong_TC int,
    ID_doi_tuong_TS int,
    ID_doi_tuong_mien_giam int NOT NULL DEFAULT 0,
    Noi_tru smallint NOT NULL DEFAULT 0,
    Ngoai_ngan_sach smallint NOT NULL DEFAULT 0,
    Ten_to varchar(100),
    Tong_diem numeric(6,2),
    SBD varchar(20),
    Ngoai_ngu varchar(100),
    Xep_loai_tot_nghiep varchar(50),
    So_vao_truong_SDH varchar(50),
    He_dao_tao_dai_hoc varchar(100),
    Chuyen_nganh_dai_hoc varchar(200),
    So_hop_dong varchar(50),
    Chuc_vu varchar(100),
    Co_quan_cong_tac varchar(300),
    Dia_chi_co_quan varchar(300),
    Chuc_vu_can_bo varchar(100),
    So_tai_khoan varchar(50),
    Chi_nhanh varchar(200),
    So_Dk_NVQS varchar(50),
    Ngay_Dk_NVQS timestamp,
    Image_Url varchar(500),
    ImageAnhThe varchar(500),                  -- file names on the image server
    ImageAnhCMND varchar(500),
    ImageAnhCMNDMatSau varchar(500)
);

CREATE TABLE STU_DanhSach (
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    ID_lop int NOT NULL REFERENCES STU_Lop,
    Trang_thai int NOT NULL DEFAULT 0,         -- dmTrangThaiHoc.ID_tt; 0: studying
    No_hoc_phi smallint NOT NULL DEFAULT 0,
    Check_trang_thai_dang_ky_hoc smallint NOT NULL DEFAULT 0,
    Active smallint NOT NULL DEFAULT 1,
    Da_tot_nghiep smallint NOT NULL DEFAULT 0,
    Mat_khau varchar(100),
    ID_chuyen_nganh_hep int,
    ID_dt_sv int,
    PRIMARY KEY (ID_sv, ID_lop)
);

-- The classes a user may see (besides every class, for SYS_NguoiDung.Tat_ca_lop = 1).
CREATE TABLE SYS_NguoiDung_Lop (
    UserID int NOT NULL REFERENCES SYS_NguoiDung,
    ID_lop int NOT NULL REFERENCES STU_Lop ON DELETE CASCADE,
    PRIMARY KEY (UserID, ID_lop)
);

-- Print log of certificates (STU_XacNhan_InVB).
CREATE TABLE STU_XacNhan_InVB (
    ID serial PRIMARY KEY,
    ID_SV int NOT NULL,
    UserID int NOT NULL,
    Ma_Mau varchar(50),
    Ngay_in timestamp NOT NULL DEFAULT now()
);

-- The headings and signatures the reports print (ReportModel2), by name: Tieu_de_ten_bo,
-- Tieu_de_ten_truong, Tieu_de_noi_ki, Tieu_de_chuc_danh1..4, Tieu_de_nguoi_ki1..4.
CREATE TABLE SYS_ThamSoBaoCao (
    Ma_tham_so varchar(50) PRIMARY KEY,
    Gia_tri varchar(500) NOT NULL DEFAULT ''
);

-- Discipline, emulation titles, class officers, form teachers, status decisions

-- The form teachers: their name and staff code (the form-teacher screens read PLAN_GiaoVien).
ALTER TABLE Plan_GiaoVien ADD COLUMN Ho_ten varchar(200), ADD COLUMN Ma_cb varchar(20);

-- Discipline decisions (STU_KyLuat) and the students they punish; a student's punishment may be
-- lifted (Xoa_ky_luat = 1, with the date and the reason).
CREATE TABLE dmHanhVi (
    ID_hanh_vi serial PRIMARY KEY,
    Hanh_vi varchar(300) NOT NULL              -- the wrongdoing
);

CREATE TABLE dmXuLy (
    ID_xu_ly serial PRIMARY KEY,
    Xu_ly varchar(200) NOT NULL                -- the punishment (khiển trách, cảnh cáo ...)
);

CREATE TABLE STU_KyLuat (
    ID_ky_luat serial PRIMARY KEY,
    So_QD varchar(50) NOT NULL,
    Ngay_QD timestamp,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    ID_hanh_vi int REFERENCES dmHanhVi,
    ID_xu_ly int REFERENCES dmXuLy,
    Noi_dung varchar(1000) NOT NULL DEFAULT ''
);

CREATE TABLE STU_KyLuatSinhVien (
    ID_ky_luat int NOT NULL REFERENCES STU_KyLuat,
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    Xoa_ky_luat smallint NOT NULL DEFAULT 0,
    Ngay_xoa timestamp,
    Lydo_xoa varchar(500) NOT NULL DEFAULT '',
    PRIMARY KEY (ID_ky_luat, ID_sv)
);

-- Conduct violations of a student in a term, each costing points, and the warning levels: a
-- student whose points in a term reach Tu_diem gets the highest such level.
CREATE TABLE STU_ViPham (
    ID_vi_pham serial PRIMARY KEY,
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    Ngay_vi_pham timestamp,
    Noi_dung varchar(500) NOT NULL,
    Diem numeric(5,2) NOT NULL DEFAULT 0
);

CREATE TABLE STU_MucCanhBaoViPham (
    ID_muc serial PRIMARY KEY,
    Muc_canh_bao varchar(100) NOT NULL,
    Tu_diem numeric(5,2) NOT NULL
);

-- Emulation titles of classes: one title a class a term (STU_DanhHieu 1 and 3 are the classes'
-- titles), at a level (dmCapKhenThuongKyLuat), with the reason.
CREATE TABLE dmCapKhenThuongKyLuat (
    ID_cap serial PRIMARY KEY,
    Ten_cap varchar(100) NOT NULL
);

CREATE TABLE STU_DanhHieu (
    ID_danh_hieu int PRIMARY KEY,
    Danh_hieu varchar(100) NOT NULL
);

CREATE TABLE STU_DanhHieuTapThe (
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    ID_lop int NOT NULL REFERENCES STU_Lop,
    ID_danh_hieu int NOT NULL REFERENCES STU_DanhHieu,
    ID_cap int REFERENCES dmCapKhenThuongKyLuat,
    Ly_do varchar(500) NOT NULL DEFAULT '',
    PRIMARY KEY (Hoc_ky, Nam_hoc, ID_lop)
);

-- Class officers: a student's position from one year to another, with a second position held
-- alongside (its number and its name).
CREATE TABLE dmChucDanhSinhVien (
    ID_chuc_danh serial PRIMARY KEY,
    Chuc_danh varchar(100) NOT NULL
);

CREATE TABLE STU_CanBoLop (
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    Nam_bat_dau int NOT NULL,
    ID_chuc_danh int NOT NULL REFERENCES dmChucDanhSinhVien,
    Nam_ket_thuc int,
    ID_chuc_danh_kiem int,
    Chuc_danh_kiem varchar(100) NOT NULL DEFAULT '',
    PRIMARY KEY (ID_sv, Nam_bat_dau, ID_chuc_danh)
);

-- Status decisions (stop, leave, move school, resume, change class: dmLoaiQuyetDinh 1 to 5),
-- with their students, the class each was in and, on resuming or changing class, the new one.
CREATE TABLE dmLoaiQuyetDinh (
    ID_qd int PRIMARY KEY,
    Ten_qd varchar(100) NOT NULL
);

CREATE TABLE dmLyDoRa (
    ID_ly_do_ra serial PRIMARY KEY,
    Ten_ly_do_ra varchar(200) NOT NULL
);

CREATE TABLE STU_QuyetDinhThoiHoc (
    ID_qd serial PRIMARY KEY,
    So_qd varchar(50) NOT NULL,
    Ngay_qd timestamp,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    Ly_do varchar(200) NOT NULL DEFAULT '',
    Loai_qd int REFERENCES dmLoaiQuyetDinh,
    ID_ly_do_ra int REFERENCES dmLyDoRa
);

CREATE TABLE STU_QuyetDinhThoiHocChiTiet (
    ID_qd int NOT NULL REFERENCES STU_QuyetDinhThoiHoc,
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    ID_lop_cu int,
    ID_lop_moi int,
    Loai_qd int,
    PRIMARY KEY (ID_qd, ID_sv)
);
-- Admissions: class placement (lorlaVia_PhanLopChoSinhVien, lorlaVia_LuaChonLopHanhChinh, lorlaVia_Lop).
-- An admitted student's year of admission, programme, the trade applied for (STU_Nganh_TN, as
-- in STU_HoSoSinhVienTemp) and whether the student has registered to study (1).
ALTER TABLE STU_HoSoSinhVien ADD COLUMN IF NOT EXISTS Nam_nhap_hoc int;
ALTER TABLE STU_HoSoSinhVien ADD COLUMN IF NOT EXISTS ID_he int;
ALTER TABLE STU_HoSoSinhVien ADD COLUMN IF NOT EXISTS Nganh_tuyen_sinh int;
ALTER TABLE STU_HoSoSinhVien ADD COLUMN IF NOT EXISTS Dang_ky_hoc smallint NOT NULL DEFAULT 0;

-- The training sites (STU_Lop.ID_co_so_dt).
CREATE TABLE IF NOT EXISTS PLAN_COSODAOTAO (
    ID_co_so serial PRIMARY KEY,
    Ten_co_so varchar(200) NOT NULL
);

-- Dormitory: dormitory buildings, room types and rooms (on the campuses PLAN_COSODAOTAO); the
-- residents' stays by term, the rooms' meter readings; the students' stays in the dormitory or
-- off campus, and the wards.

-- The dormitory buildings; the resident list reads them as PLAN_TOANHA and takes those named
-- "KTX ...".
CREATE TABLE STU_ToaNhaKyTucXa (
    ID_nha_ktx serial PRIMARY KEY,
    Ten_nha varchar(200) NOT NULL
);
CREATE VIEW PLAN_TOANHA AS SELECT ID_nha_ktx AS ID_nha, Ten_nha FROM STU_ToaNhaKyTucXa;

CREATE TABLE STU_LoaiPhongKTX (
    ID_loai_phong serial PRIMARY KEY,
    Loai_phong varchar(100) NOT NULL
);

CREATE TABLE STU_PhongKyTucXa (
    ID_phong_ktx serial PRIMARY KEY,
    ID_co_so int NOT NULL REFERENCES PLAN_COSODAOTAO,
    ID_nha_ktx int NOT NULL REFERENCES STU_ToaNhaKyTucXa,
    ID_tang int NOT NULL,                      -- the floor, 1 to 10
    ID_loai_phong int REFERENCES STU_LoaiPhongKTX,
    So_phong_ktx varchar(20) NOT NULL,
    Suc_chua int NOT NULL DEFAULT 0,
    So_tien_mot_nguoi numeric(12,0) NOT NULL DEFAULT 0,
    Thiet_bi varchar(500) NOT NULL DEFAULT ''
);

-- A resident's stay in a room in a term: a student, or a staff member (ID_sv 0; Ho_ten and
-- Ten_lop give the name and the office). Dang_o_KTX is 1 until the resident moves out or on.
CREATE TABLE STU_DanhSachSinhVienKTX (
    ID_DS serial PRIMARY KEY,
    ID_sv int NOT NULL DEFAULT 0,
    Ho_ten varchar(100) NOT NULL DEFAULT '',
    Ten_lop varchar(200) NOT NULL DEFAULT '',
    ID_phong_ktx int NOT NULL REFERENCES STU_PhongKyTucXa,
    Nam_hoc varchar(20) NOT NULL,
    Hoc_ky int NOT NULL,
    Ngay_nhap_phong timestamp,
    Ghi_chu_nhap_phong varchar(500) NOT NULL DEFAULT '',
    Ngay_tra_phong timestamp,
    Ghi_chu_tra_phong varchar(500) NOT NULL DEFAULT '',
    Ghi_chu varchar(500) NOT NULL DEFAULT '',
    So_thang_da_o int NOT NULL DEFAULT 0,
    Dang_o_KTX smallint NOT NULL DEFAULT 1
);

-- A room's electricity and water meter readings in a month (1 to 5) of a term.
CREATE TABLE STU_DienNuocKTX (
    ID_dien_nuoc serial PRIMARY KEY,
    ID_phong_ktx int NOT NULL REFERENCES STU_PhongKyTucXa ON DELETE CASCADE,
    Thang int NOT NULL,
    Ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    Chi_so_dien float8 NOT NULL DEFAULT 0,
    Chi_so_nuoc int NOT NULL DEFAULT 0,
    UNIQUE (ID_phong_ktx, Thang, Ky, Nam_hoc)
);

CREATE TABLE STU_Phuong (
    ID_phuong serial PRIMARY KEY,
    Ten_phuong varchar(100) NOT NULL
);

-- A student's stays, in the dormitory (a room) or off campus (an address), from Tu_ngay to
-- Den_ngay (none: still there); Lan_chuyen numbers them; Trang_thai as the screens set it.
CREATE TABLE STU_NoiNgoaiTru (
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    Tu_ngay timestamp NOT NULL,
    Den_ngay timestamp,
    Lan_chuyen int NOT NULL DEFAULT 1,
    Trang_thai smallint NOT NULL DEFAULT 0,
    ID_phong_ktx int NOT NULL DEFAULT 0,       -- 0: off campus
    Dia_chi varchar(300) NOT NULL DEFAULT '',
    So_nha varchar(50) NOT NULL DEFAULT '',
    ID_tinh int NOT NULL DEFAULT 0,
    ID_huyen int NOT NULL DEFAULT 0,
    ID_xa int NOT NULL DEFAULT 0,
    ID_phuong int NOT NULL DEFAULT 0,
    Ten_chu_ho varchar(100) NOT NULL DEFAULT '',
    Dien_thoai_chu_ho varchar(50) NOT NULL DEFAULT '',
    Dien_thoai varchar(50) NOT NULL DEFAULT '',
    Ghi_chu varchar(500) NOT NULL DEFAULT '',
    PRIMARY KEY (ID_sv, Tu_ngay)
);

-- Records: ID cards (CCCD), student cards, military service, alumni, admission documents.

-- ID cards recorded on their own (frmQuanLyCCCD).
CREATE TABLE STU_QuanLyCCCD (
    ID_cccd serial PRIMARY KEY,
    Ho_ten varchar(100),
    So_Cccd varchar(20),
    Ngay_sinh timestamp,
    Image_MatTruoc varchar(500),
    Image_MatSau varchar(500)
);

-- A student's card: one a student; Xin_cap_lai = 1 while a new one is asked for.
CREATE TABLE STU_TheSinhVien (
    ID_the_sv serial PRIMARY KEY,
    ID_sv int NOT NULL UNIQUE REFERENCES STU_HoSoSinhVien,
    Ngay_cap_the_sv timestamp NOT NULL DEFAULT now(),
    Xin_cap_lai smallint NOT NULL DEFAULT 0
);

-- Alumni added by hand or imported (those of the school's own records are its students who
-- have graduated or whose class has left school).
CREATE TABLE STU_DanhSachCuuSinhVien (
    ID_ds serial PRIMARY KEY,
    Ho_ten varchar(100) NOT NULL,
    Ngay_sinh timestamp,
    SDT varchar(50),
    Email varchar(100),
    Khoa_hoc varchar(50),
    Chuyen_nganh varchar(200),
    Don_vi_cong_tac varchar(300),
    Dia_chi_cong_tac varchar(300),
    Chuc_vu_cong_tac varchar(100),
    Ghi_chu varchar(500)
);

-- Admission documents, and those asked of each intake year, programme and candidate group.
CREATE TABLE dmGiayTo (
    ID_giay_to serial PRIMARY KEY,
    Ma_giay_to varchar(20),
    Ten_giay_to varchar(200) NOT NULL,
    Phai_nop smallint NOT NULL DEFAULT 0       -- 1: must be handed in, 0: only shown
);

CREATE TABLE dmGiayTo_NamHe (
    ID_giay_to int NOT NULL REFERENCES dmGiayTo ON DELETE CASCADE,
    Nam_nhap_hoc int NOT NULL,
    ID_he int NOT NULL,
    ID_doi_tuong_ts int NOT NULL,
    PRIMARY KEY (ID_giay_to, Nam_nhap_hoc, ID_he, ID_doi_tuong_ts)
);

-- Candidate groups (STU_HoSoSinhVien.ID_doi_tuong_TS), with their exemption rate.
CREATE TABLE dmDoiTuongMienGiam (
    ID_dt serial PRIMARY KEY,
    Ma_dt varchar(20),
    Ten_dt varchar(200) NOT NULL,
    Phan_tram_mien_giam numeric(5,2) NOT NULL DEFAULT 0
);

-- Narrow majors (STU_DanhSach.ID_chuyen_nganh_hep), the graduation lists and the theses, as far
-- as the military-service list joins them.
CREATE TABLE dmChuyenNganhHep (
    ID_chuyen_nganh_hep serial PRIMARY KEY,
    Chuyen_nganh_hep varchar(200) NOT NULL
);

CREATE TABLE MARK_DanhSachTotNghiep (
    ID_dt int NOT NULL,
    ID_sv int NOT NULL,
    Lock smallint NOT NULL DEFAULT 0,
    PRIMARY KEY (ID_dt, ID_sv)
);

CREATE TABLE Mark_DanhSachLuanVan (
    ID_SV int PRIMARY KEY
);

-- Exams, courses and rooms: curricula and subjects, credit courses and classes of a
-- registration period, exam scheduling and its limits.
CREATE TABLE dmMonHoc (
    ID_mon serial PRIMARY KEY,
    Ky_hieu varchar(20) NOT NULL,
    Ten_mon varchar(200) NOT NULL,
    ID_bm int NOT NULL DEFAULT 0               -- the department (Bộ môn) that teaches it
);

-- The subjects of a training programme (STU_Lop.ID_dt).
CREATE TABLE PLAN_ChuongTrinhDaoTaoChiTiet (
    ID_dt int NOT NULL,
    ID_mon int NOT NULL REFERENCES dmMonHoc,
    So_hoc_trinh int NOT NULL DEFAULT 0,
    PRIMARY KEY (ID_dt, ID_mon)
);

-- A student's mark in a subject of a programme, and its exam marks.
CREATE TABLE MARK_Diem_TC (
    ID_diem serial PRIMARY KEY,
    ID_sv int NOT NULL,
    ID_dt int NOT NULL,
    ID_mon int NOT NULL
);

CREATE TABLE MARK_DiemThi_TC (
    ID_diem_thi serial PRIMARY KEY,
    ID_diem int NOT NULL REFERENCES MARK_Diem_TC ON DELETE CASCADE,
    Diem numeric(4,1)
);

-- Registration periods (Ky_dang_ky): round (Dot) of a term of a school year.
CREATE TABLE PLAN_HocKyDangKy (
    Ky_dang_ky serial PRIMARY KEY,
    Dot int NOT NULL,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL
);

-- Credit courses of a period (the code names them PLAN_MonTinChi_TC and PLAN_MonTinChi),
-- the systems and faculties whose students may register, their classes and students.
CREATE TABLE PLAN_MonTinChi_TC (
    ID_mon_tc serial PRIMARY KEY,
    Ky_dang_ky int NOT NULL REFERENCES PLAN_HocKyDangKy,
    ID_mon int NOT NULL REFERENCES dmMonHoc,
    Ky_hieu_lop_tc varchar(50) NOT NULL,
    So_tin_chi int NOT NULL DEFAULT 0
);
CREATE VIEW PLAN_MonTinChi AS SELECT * FROM PLAN_MonTinChi_TC;

CREATE TABLE PLAN_PhamViDangKy_TC (
    ID_mon_tc int NOT NULL REFERENCES PLAN_MonTinChi_TC ON DELETE CASCADE,
    ID_he int NOT NULL,
    ID_khoa int NOT NULL,
    PRIMARY KEY (ID_mon_tc, ID_he, ID_khoa)
);

CREATE TABLE PLAN_LopTinChi_TC (
    ID_lop_tc serial PRIMARY KEY,
    ID_mon_tc int NOT NULL REFERENCES PLAN_MonTinChi_TC ON DELETE CASCADE,
    Ten_lop_tc varchar(100) NOT NULL,
    Ten_phong varchar(50)                      -- the room it is taught in
);

CREATE TABLE STU_DanhSachLopTinChi (
    ID_lop_tc int NOT NULL REFERENCES PLAN_LopTinChi_TC ON DELETE CASCADE,
    ID_sv int NOT NULL,
    PRIMARY KEY (ID_lop_tc, ID_sv)
);

-- The exam of each credit course: day, session (Nhom_tiet; 0: not scheduled) and rooms.
CREATE TABLE MARK_TochucThi_TC (
    ID_mon_tc int PRIMARY KEY REFERENCES PLAN_MonTinChi_TC ON DELETE CASCADE,
    ID_mon int NOT NULL,
    Ngay_thi timestamp,
    Nhom_tiet int NOT NULL DEFAULT 0,
    So_phong_thi int NOT NULL DEFAULT 0
);

-- The scheduler's limits for a school year, by code (SPM rooms a session, SCTM sessions a day,
-- SMTM courses a session, SCTT7/SCTCN sessions on Saturday/Sunday, 1TC..6TC days between exams).
CREATE TABLE SYS_ThamSoHeThong_ToChucThi (
    Ma_tham_so varchar(10) NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    Gia_tri int NOT NULL,
    PRIMARY KEY (Ma_tham_so, Nam_hoc)
);

-- Admissions: applications and their catalogues, application codes, postgraduate entrance
-- subjects and scores, enrolment receipts. IF NOT EXISTS where another area may name the same
-- table or column.
CREATE TABLE IF NOT EXISTS STU_TruongDH (
    ID_truong serial PRIMARY KEY,
    Ten_truong varchar(200) NOT NULL
);
CREATE TABLE IF NOT EXISTS STU_Nganh_TN (
    ID_nganh_tn serial PRIMARY KEY,
    Ten_nganh varchar(200) NOT NULL
);
CREATE TABLE IF NOT EXISTS stu_LoaiBang (
    ID_loai_bang serial PRIMARY KEY,
    Loai_bang varchar(100) NOT NULL
);
CREATE TABLE IF NOT EXISTS STU_khuvuc (
    ID_kv serial PRIMARY KEY,
    Ma_kv varchar(10),
    Ten_kv varchar(100) NOT NULL
);
CREATE TABLE IF NOT EXISTS stu_TrinhDoTotNghiep (
    ID_trinh_do serial PRIMARY KEY,
    Trinh_do varchar(100) NOT NULL
);
-- The admission priority groups (đối tượng tuyển sinh).
CREATE TABLE IF NOT EXISTS STU_DoiTuong (
    ID_dt serial PRIMARY KEY,
    Ten_dt varchar(200) NOT NULL
);
CREATE TABLE IF NOT EXISTS STU_he_TN (
    ID_he_tn serial PRIMARY KEY,
    Ten_he varchar(100) NOT NULL
);

-- An application for admission (frmDangKyTuyenSinh, the postgraduate import); IDs name the
-- catalogues above and STU_Tinh/STU_Huyen/STU_He/STU_Khoa; Khoa is the faculty,
-- Nganh_tuyen_sinh the trade applied for (STU_Nganh_TN), ID_chuyen_nganh the postgraduate
-- specialization; Trinh_do_TN is a stu_TrinhDoTotNghiep ID.
CREATE TABLE STU_HoSoSinhVienTemp (
    ID_sv serial PRIMARY KEY,
    Ma_ho_so varchar(20) NOT NULL,
    Ho_ten varchar(100) NOT NULL,
    Ngay_sinh timestamp,
    Nam_sinh int,
    ID_gioi_tinh int,
    ID_quoc_tich int,
    ID_dan_toc int,
    ID_tinh_ns int,
    ID_tinh_tt int,
    ID_huyen_tt int,
    Xa_phuong_tt varchar(100),
    Thon_xom varchar(100),
    So_nha varchar(50),
    Dia_chi_tt varchar(300),
    CMND varchar(20),
    Noi_cap varchar(200),
    Ngay_cap timestamp,
    Dienthoai_canhan varchar(50),
    Email varchar(100),
    Ho_ten_cha varchar(100),                    -- who receives the admission notice
    Dia_chi_bao_tin varchar(300),
    Dienthoai_canhan_cha varchar(50),
    Dien_thoai_NR varchar(50),
    ID_he int,
    Khoa int,
    Nganh_tuyen_sinh int,
    ID_chuyen_nganh int,
    Ngoai_ngu_ts varchar(50),                   -- the foreign language of the entrance exam
    Tong_diem numeric(6,2),
    Nam_nhap_hoc int,
    Nguon_du_lieu int NOT NULL DEFAULT 0,       -- 0: from a file, 1: online, 2: at the desk
    UserName_tiep_nhan varchar(50),
    UserID_tiep_nhan int,
    Ngay_dang_ky timestamp,
    Ghi_chu varchar(500),
    Da_nhap_truong smallint NOT NULL DEFAULT 0,
    Dang_ky_hoc smallint NOT NULL DEFAULT 0,
    So_bang varchar(50),
    ID_nganh_tn int,
    ID_truong_tn int,
    ID_khu_vuc_tn int,
    ID_loai_bang int,
    Trinh_do_TN int,
    ID_doi_tuong_ts int,
    Tot_nghiep_nn smallint NOT NULL DEFAULT 0,
    ID_he_tn int,
    Buoi_hoc varchar(100),
    Chuc_vu varchar(100),
    Hinh_thuc_nop_tien varchar(50),
    So_tien int
);

-- The application codes handed out, by year of intake: a code stays taken until
-- Delete_MaHoSo gives it back after its application is deleted.
CREATE TABLE STU_MaHoSo (
    Ma_ho_so varchar(20) NOT NULL,
    Nam_nhap_hoc int NOT NULL,
    PRIMARY KEY (Ma_ho_so, Nam_nhap_hoc)
);

-- Postgraduate entrance subjects, the subjects of each specialization by year, and the scores.
CREATE TABLE TS_SDH_MonTuyenSinh (
    ID_mon serial PRIMARY KEY,
    Ten_mon varchar(200) NOT NULL
);
CREATE TABLE STU_SDH_DMChuyenNganh_MonThi_Moi (
    ID_chuyen_nganh int NOT NULL REFERENCES STU_ChuyenNganh,
    Nam_tuyen_sinh int NOT NULL,
    ID_mon int NOT NULL REFERENCES TS_SDH_MonTuyenSinh,
    PRIMARY KEY (ID_chuyen_nganh, Nam_tuyen_sinh, ID_mon)
);
CREATE TABLE STU_SDH_DiemTS (
    ID_thi_sinh int NOT NULL REFERENCES STU_HoSoSinhVienTemp ON DELETE CASCADE,
    ID_mon int NOT NULL REFERENCES TS_SDH_MonTuyenSinh,
    Diem numeric(5,2),
    PRIMARY KEY (ID_thi_sinh, ID_mon)
);

-- Fee types, and the receipts of fees paid on enrolment with one line per fee.
CREATE TABLE IF NOT EXISTS ACC_LoaiThuChi (
    ID_thu_chi serial PRIMARY KEY,
    Ten_thu_chi varchar(200) NOT NULL
);
CREATE TABLE ACC_BienLaiThu (
    ID_bien_lai serial PRIMARY KEY,
    So_phieu varchar(20) NOT NULL,
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(10) NOT NULL,              -- e.g. 2024-2025
    Ngay_thu timestamp NOT NULL,
    Nguoi_thu varchar(50) NOT NULL,
    Huy_phieu smallint NOT NULL DEFAULT 0      -- 1: the receipt was cancelled
);
CREATE TABLE ACC_BienLaiThuChiTiet (
    ID_bien_lai int NOT NULL REFERENCES ACC_BienLaiThu ON DELETE CASCADE,
    ID_thu_chi int NOT NULL REFERENCES ACC_LoaiThuChi,
    So_tien_thu int NOT NULL,
    PRIMARY KEY (ID_bien_lai, ID_thu_chi)
);

-- Scholarships, fee exemptions, allowances, fee debts and fee types

-- Scholarship funds: the kinds, each term's fund of a kind, the places (So_xuat) each allocation
-- gives and the classes it is for.
CREATE TABLE dmLoaiQuyHocBong (
    ID_quy serial PRIMARY KEY,
    Loai_quy varchar(100) NOT NULL,
    isHBTN smallint NOT NULL DEFAULT 0,        -- 1: talent scholarship (levels Mức 1..3, per class)
    isKKHT smallint NOT NULL DEFAULT 0         -- 1: study incentive (the rate of places awarded is shown)
);

CREATE TABLE dmQuyHocBong (
    ID_hb serial PRIMARY KEY,
    ID_quy int NOT NULL REFERENCES dmLoaiQuyHocBong,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL               -- e.g. 2024-2025
);

CREATE TABLE STU_QuyHocBongPhanBo (
    ID_phan_bo serial PRIMARY KEY,
    ID_hb int NOT NULL REFERENCES dmQuyHocBong,
    Ten_phan_bo varchar(200),
    So_xuat int NOT NULL DEFAULT 0
);

CREATE TABLE STU_QuyHocBongPhanBoLop (
    ID_phan_bo int NOT NULL REFERENCES STU_QuyHocBongPhanBo ON DELETE CASCADE,
    ID_Lop int NOT NULL REFERENCES STU_Lop ON DELETE CASCADE,
    PRIMARY KEY (ID_phan_bo, ID_Lop)
);

-- A fund kind's classifications for a programme in a term (Xuất sắc, Giỏi, Khá; Mức 1..3) and
-- the amount each gives.
CREATE TABLE HB_PhanLoaiHocBong (
    ID_xep_loai_hb serial PRIMARY KEY,
    Ten_xep_loai varchar(100) NOT NULL,
    ID_quy int NOT NULL REFERENCES dmLoaiQuyHocBong,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    ID_he int,
    So_tien numeric(12,0) NOT NULL DEFAULT 0
);

-- Scholarship decisions (File_dinh_kem: the attached file's address on the file server) and
-- their students.
CREATE TABLE HB_DanhSachQuyetDinh (
    ID_qd_hb serial PRIMARY KEY,
    So_qd varchar(50) NOT NULL,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    Ngay_qd timestamp,
    Ghi_chu varchar(500),
    File_dinh_kem varchar(500)
);

CREATE TABLE HB_DanhSachQuyetDinhChiTiet (
    ID_qd_hb int NOT NULL REFERENCES HB_DanhSachQuyetDinh ON DELETE CASCADE,
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    ID_phan_bo int,
    ID_xep_loai_hb int,
    ID_xep_loai_ht int,
    ID_xep_loai_rl int,
    HB_HT numeric(12,0),
    HB_CS numeric(12,0),
    TBCRL numeric(6,2),
    TBCHT numeric(6,2),
    TBCHT10 numeric(6,2),
    Diem_thuong numeric(6,2),
    TBCHT_HB numeric(6,2),
    TBCHT10_HB numeric(6,2),
    So_tc_hoc_tap int,
    So_tc_tich_luy int,
    So_tc_hoc_lai int,
    So_tc_thi_lai int,
    Khong_dat_mon_chung_chi smallint NOT NULL DEFAULT 0,
    Dat_tien_do smallint NOT NULL DEFAULT 0,
    Dat_hb smallint NOT NULL DEFAULT -1,       -- 1 awarded, 0 not, -1 not judged
    PRIMARY KEY (ID_qd_hb, ID_sv)
);

-- The parameters of the scholarship rules (lorlaVia_ThamSoHocBong).
CREATE TABLE HB_DanhMucThamSo (
    Ma_tham_so varchar(50) PRIMARY KEY,
    Ten_tham_so varchar(200) NOT NULL,
    Toan_tu varchar(10),                       -- the comparison: >=, <, = ...
    Gia_tri varchar(50),
    Muc_do_uu_tien int
);

-- Subject scores imported for the scholarships (frmDongBoDiem); ID_sv 0 for an unknown code.
CREATE TABLE STU_HocBong_Diem (
    ID_sv int NOT NULL,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    Ten_mon varchar(200) NOT NULL,
    Diem float8,
    So_hoc_trinh int NOT NULL DEFAULT 0,
    PRIMARY KEY (ID_sv, Hoc_ky, Nam_hoc, Ten_mon)
);

-- Allowance categories (STU_HoSoSinhVien.ID_doi_tuong_TC).
CREATE TABLE dmDoiTuongHocBong (
    ID_dt_hb serial PRIMARY KEY,
    Ma_dt_hb varchar(20) NOT NULL,
    Ten_dt_hb varchar(200) NOT NULL
);

-- Tuition-exemption decisions, their students (a category of dmDoiTuongMienGiam; an amount, or
-- else a percentage) and the students' exemption categories handed to finance per term.

CREATE TABLE STU_QuyetDinhMienGiam (
    ID_qd serial PRIMARY KEY,
    So_qd varchar(50),
    Ngay_qd timestamp,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    File_dinh_kem varchar(500)
);

CREATE TABLE STU_DanhSachMienGiamHocPhi (
    ID serial PRIMARY KEY,
    ID_qd int NOT NULL REFERENCES STU_QuyetDinhMienGiam ON DELETE CASCADE,
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    ID_lop int,
    ID_doi_tuong_TS int,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    So_tien numeric(12,0) NOT NULL DEFAULT 0,
    Phan_tram numeric(5,2) NOT NULL DEFAULT 0
);

CREATE TABLE TC_MienGiamHocPhi (
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    ID_doi_tuong_mien_giam int NOT NULL,
    PRIMARY KEY (ID_sv, Hoc_ky, Nam_hoc)
);

-- Fee types (ACC_LoaiThuChi): their amount, kind and whom they apply to.
ALTER TABLE ACC_LoaiThuChi
    ADD COLUMN So_tien int NOT NULL DEFAULT 0,
    ADD COLUMN Hoc_phi smallint NOT NULL DEFAULT 0,        -- 1: tuition
    ADD COLUMN Theo_nien_khoa smallint NOT NULL DEFAULT 0, -- 1: charged by cohort
    ADD COLUMN Thu_bat_buoc smallint NOT NULL DEFAULT 0,   -- 1: compulsory
    ADD COLUMN Thu_chi smallint NOT NULL DEFAULT 1,        -- 1: income, 0: expense
    ADD COLUMN Nam_hoc varchar(20),
    ADD COLUMN ID_he int,
    ADD COLUMN ID_chuyen_nganh int;

-- Statistics
-- A student's conduct score (rèn luyện, 0 to 100) for a term, as the homeroom lecturer gave it
-- (Diem_GV) and as the faculty council settled it (Diem_HD).
CREATE TABLE STU_DiemRenLuyen (
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,              -- e.g. 2023-2024
    Diem_GV numeric(5,2),
    Diem_HD numeric(5,2),
    PRIMARY KEY (ID_sv, Hoc_ky, Nam_hoc)
);

-- Rewards of students: the decision (number, date, term, level of dmCapKhenThuongKyLuat, form of
-- the reward) and the students it rewards.
CREATE TABLE STU_KhenThuong (
    ID_khen_thuong serial PRIMARY KEY,
    So_qd varchar(50) NOT NULL,
    Ngay_qd timestamp,
    Hoc_ky int NOT NULL,
    Nam_hoc varchar(20) NOT NULL,
    ID_cap int,
    Hinh_thuc varchar(200) NOT NULL,           -- giấy khen, bằng khen ...
    Noi_dung varchar(1000) NOT NULL DEFAULT ''
);

CREATE TABLE STU_KhenThuongSinhVien (
    ID_khen_thuong int NOT NULL REFERENCES STU_KhenThuong,
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    PRIMARY KEY (ID_khen_thuong, ID_sv)
);
