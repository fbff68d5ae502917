-- MeldaDex database (PostgreSQL in place of SQL Server): the tables and columns the program
-- uses, named as the code spells them (unquoted, so PostgreSQL folds them to lower case).
-- SQL Server's bit columns are smallint; identity columns are serial.

-- Users, functions, rights and the user-event log (the start, SetQuyenTruyCap, SaveLog).
CREATE TABLE SYS_NguoiDung (
    UserID serial PRIMARY KEY,
    UserName varchar(50) NOT NULL UNIQUE,
    FullName varchar(200)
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
    FullName varchar(200)
);

-- Students, classes and the class list.
CREATE TABLE STU_Lop (
    ID_lop serial PRIMARY KEY,
    Ten_lop varchar(100) NOT NULL
);

CREATE TABLE STU_HoSoSinhVien (
    ID_sv serial PRIMARY KEY,
    Ma_sv varchar(20) NOT NULL,
    Ho_ten varchar(100) NOT NULL,
    Ngay_sinh timestamp
);

CREATE TABLE STU_DanhSach (
    ID_sv int NOT NULL REFERENCES STU_HoSoSinhVien,
    ID_lop int NOT NULL REFERENCES STU_Lop,
    PRIMARY KEY (ID_sv, ID_lop)
);

-- Print log of certificates (STU_XacNhan_InVB).
CREATE TABLE STU_XacNhan_InVB (
    ID serial PRIMARY KEY,
    ID_SV int NOT NULL,
    UserID int NOT NULL,
    Ma_Mau varchar(50),
    Ngay_in timestamp NOT NULL DEFAULT now()
);
