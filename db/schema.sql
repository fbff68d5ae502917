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

-- The form teachers: the staff code beside the name. The form-teacher screens read the staff as
-- PLAN_GiaoVien (ID_cb, Ho_ten, Ma_cb), the print log as Plan_GiaoVien joined with the
-- students (whose Ho_ten it reads unqualified): two spellings that the SQL Server stand-in
-- keeps apart (a relation created with a quoted mixed-case name is found only by that exact
-- spelling), so that the teacher's name needn't be a Ho_ten column of Plan_GiaoVien. ID_cb
-- comes as text: the teacher-picking dialog is given the teacher to preselect as text, and Mono's
-- ComboBox, unlike .NET's, does not convert a SelectedValue to the list's type.
ALTER TABLE Plan_GiaoVien ADD COLUMN Ma_cb varchar(20);
CREATE VIEW "PLAN_GiaoVien" AS SELECT ID_cb::varchar AS ID_cb, FullName AS Ho_ten, Ma_cb FROM Plan_GiaoVien;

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
