-- The stored procedures the program calls by name, as PostgreSQL functions of the same name
-- and parameters (without the @).

CREATE OR REPLACE FUNCTION SYS_NguoiDung_Load(UserName varchar)
RETURNS SETOF SYS_NguoiDung AS $$
    SELECT * FROM SYS_NguoiDung n WHERE lower(n.UserName) = lower($1);
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_ChucNang_Find(Ten_man_hinh varchar)
RETURNS SETOF int AS $$
    SELECT c.ID_chuc_nang FROM SYS_ChucNang c WHERE lower(c.Ten_man_hinh) = lower($1);
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_QuyenTruyCap_Load(UserID int, ID_chuc_nang int)
RETURNS SETOF SYS_QuyenTruyCap AS $$
    SELECT * FROM SYS_QuyenTruyCap q WHERE q.UserID = $1 AND q.ID_chuc_nang = $2;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_SuKienNguoiDung_Insert(UserName varchar, May_tram varchar, Noi_dung text,
    Chuc_nang int, ID_phan_he int, Loai_su_kien int)
RETURNS void AS $$
    INSERT INTO SYS_SuKienNguoiDung (UserName, May_tram, Noi_dung, Chuc_nang, ID_phan_he, Loai_su_kien)
    VALUES ($1, $2, $3, $4, $5, $6);
$$ LANGUAGE sql;

-- Shared: the user's classes and roles (the start), classes and student lists (Lop_Bussines,
-- DanhSachSinhVien_Bussines). A list of IDs comes as text "1,2,3".

-- The numbers in a list of IDs ("0,3,7", "'12','15'") as an array.
CREATE OR REPLACE FUNCTION STU_ID_List(ids varchar)
RETURNS int[] AS $$
    SELECT coalesce(array_agg(x::int), '{}') FROM regexp_split_to_table(coalesce($1, ''), '[^0-9]+') x WHERE x <> '';
$$ LANGUAGE sql IMMUTABLE;

CREATE OR REPLACE FUNCTION SYS_NguoiDung_Lop_Load(UserID int)
RETURNS TABLE(ID_lop int) AS $$
    SELECT l.ID_lop FROM STU_Lop l
    WHERE EXISTS (SELECT 1 FROM SYS_NguoiDung n WHERE n.UserID = $1 AND n.Tat_ca_lop = 1)
       OR l.ID_lop IN (SELECT u.ID_lop FROM SYS_NguoiDung_Lop u WHERE u.UserID = $1)
    ORDER BY l.ID_lop;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_NguoiDung_VaiTro_Load(UserID int)
RETURNS TABLE(ID_vai_tro int, Ten_vai_tro varchar) AS $$
    SELECT v.ID_vai_tro, v.Ten_vai_tro FROM SYS_NguoiDung_VaiTro u JOIN SYS_VaiTro v ON v.ID_vai_tro = u.ID_vai_tro
    WHERE u.UserID = $1 ORDER BY v.ID_vai_tro;
$$ LANGUAGE sql;

-- The classes: those listed (Phan_quyen = 1) or all; Ra_truong and Quy_che filter unless -1.
CREATE OR REPLACE FUNCTION STU_Lop_DanhSach(ID_lops varchar, Ra_truong int, Quy_che int, Phan_quyen int)
RETURNS TABLE(Chon boolean, ID_lop int, Ten_lop varchar, ID_he int, Ten_he varchar, Quy_che smallint,
    ID_khoa int, Ten_khoa varchar, Khoa_hoc int, Nien_khoa varchar, ID_chuyen_nganh int, Chuyen_nganh varchar,
    ID_nganh int, Ten_nganh varchar, ID_dt int, ID_co_so_dt int, Ra_truong smallint) AS $$
    SELECT false, l.ID_lop, l.Ten_lop, l.ID_he, h.Ten_he, h.Quy_che, l.ID_khoa, k.Ten_khoa, l.Khoa_hoc, l.Nien_khoa,
           l.ID_chuyen_nganh, cn.Chuyen_nganh, cn.ID_nganh, n.Ten_nganh, l.ID_dt, l.ID_co_so_dt, l.Ra_truong
    FROM STU_Lop l
    LEFT JOIN STU_He h ON h.ID_he = l.ID_he
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
    LEFT JOIN STU_Nganh n ON n.ID_nganh = cn.ID_nganh
    WHERE ($4 <> 1 OR l.ID_lop = ANY (STU_ID_List($1)))
      AND ($2 = -1 OR l.Ra_truong = $2)
      AND ($3 = -1 OR h.Quy_che = $3)
    ORDER BY l.ID_he, l.Khoa_hoc, l.ID_chuyen_nganh, l.Ten_lop;
$$ LANGUAGE sql;

-- Each class with its homeroom teacher's contact (Lop_Bussines.DachSachGiaoVienChuNhiem).
CREATE OR REPLACE FUNCTION STU_Lop_GiaoVienChuNhiem_Load()
RETURNS TABLE(ID_lop int, Ten_lop varchar, Khoa_hoc int, Ten_he varchar, Ten_nganh varchar, ID_cb int,
    SDT varchar, Email varchar, Ten_dv varchar) AS $$
    SELECT l.ID_lop, l.Ten_lop, l.Khoa_hoc, h.Ten_he, n.Ten_nganh, coalesce(l.ID_cb, 0), g.SDT, g.Email, g.Ten_dv
    FROM STU_Lop l
    LEFT JOIN STU_He h ON h.ID_he = l.ID_he
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
    LEFT JOIN STU_Nganh n ON n.ID_nganh = cn.ID_nganh
    LEFT JOIN Plan_GiaoVien g ON g.ID_cb = l.ID_cb
    WHERE l.Ra_truong = 0
    ORDER BY h.Ten_he, n.Ten_nganh, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Sets a class's homeroom teacher; 0 or nothing clears it.
CREATE OR REPLACE FUNCTION STU_Lop_GiaoVienChuNhiem_Update(ID_lop int, ID_cb int)
RETURNS void AS $$
    UPDATE STU_Lop SET ID_cb = nullif($2, 0) WHERE STU_Lop.ID_lop = $1;
$$ LANGUAGE sql;

-- The students of the listed classes (or of all, Tat_ca_lop = 1): only those studying
-- (Dang_hoc = 1), and only those listed in ID_svs unless it is empty.
CREATE OR REPLACE FUNCTION STU_DanhSachSinhVien_Load(ID_lops varchar, Tat_ca_lop int, Dang_hoc int, ID_svs varchar)
RETURNS TABLE(Chon boolean, ID_sv int, ID_lop int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp,
    ID_gioi_tinh int, Gioi_tinh varchar, CMND varchar, Email varchar, DienThoai_CaNhan varchar, Dia_chi_tt varchar,
    Noi_sinh varchar, ID_doi_tuong_mien_giam int, Doi_tuong_mien_giam varchar, So_Dk_NVQS varchar,
    Ngay_Dk_NVQS timestamp, Trang_thai int, Trang_thai_hoc varchar, No_hoc_phi boolean,
    Check_trang_thai_dang_ky_hoc boolean, Ten_lop varchar, Khoa_hoc int, Nien_khoa varchar, ID_he int,
    Ten_he varchar, ID_khoa int, Ten_khoa varchar, ID_chuyen_nganh int, Chuyen_nganh varchar, Ten_nganh varchar) AS $$
    SELECT false, ds.ID_sv, ds.ID_lop, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, hs.ID_gioi_tinh, gt.Gioi_tinh, hs.CMND,
           hs.Email, hs.DienThoai_CaNhan, hs.Dia_chi_tt, t.Ten_tinh, hs.ID_doi_tuong_mien_giam, mg.Doi_tuong_mien_giam,
           hs.So_Dk_NVQS, hs.Ngay_Dk_NVQS, ds.Trang_thai, tth.Trang_thai, ds.No_hoc_phi <> 0,
           ds.Check_trang_thai_dang_ky_hoc <> 0, l.Ten_lop, l.Khoa_hoc, l.Nien_khoa, l.ID_he, h.Ten_he, l.ID_khoa,
           k.Ten_khoa, l.ID_chuyen_nganh, cn.Chuyen_nganh, n.Ten_nganh
    FROM STU_DanhSach ds
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN STU_GioiTinh gt ON gt.ID_gioi_tinh = hs.ID_gioi_tinh
    LEFT JOIN STU_Tinh t ON t.ID_tinh = hs.ID_tinh_ns
    LEFT JOIN STU_DoiTuongMienGiam mg ON mg.ID_doi_tuong_mien_giam = hs.ID_doi_tuong_mien_giam
    LEFT JOIN dmTrangThaiHoc tth ON tth.ID_tt = ds.Trang_thai
    LEFT JOIN STU_He h ON h.ID_he = l.ID_he
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
    LEFT JOIN STU_Nganh n ON n.ID_nganh = cn.ID_nganh
    WHERE ($2 = 1 OR ds.ID_lop = ANY (STU_ID_List($1)))
      AND ($3 <> 1 OR ds.Trang_thai = 0)
      AND (coalesce(trim($4), '') = '' OR ds.ID_sv = ANY (STU_ID_List($4)))
    ORDER BY l.Ten_lop, regexp_replace(hs.Ho_ten, '^.* ', ''), hs.Ho_ten;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION SYS_ThamSoBaoCao_Load()
RETURNS SETOF SYS_ThamSoBaoCao AS $$
    SELECT * FROM SYS_ThamSoBaoCao ORDER BY Ma_tham_so;
$$ LANGUAGE sql;

-- Dormitory: rooms, residents, meter readings, stays in the dormitory or off campus.

-- The residents living in each room now (Dang_o_KTX = 1) of the school year Nam_hoc ('': any).
CREATE OR REPLACE FUNCTION STU_PhongKyTucXa_DaChua(Nam_hoc varchar)
RETURNS TABLE(ID_phong_ktx int, Da_chua int, ID_gioi_tinh int) AS $$
    SELECT k.ID_phong_ktx, count(*)::int, min(hs.ID_gioi_tinh)
    FROM STU_DanhSachSinhVienKTX k LEFT JOIN STU_HoSoSinhVien hs ON hs.ID_sv = k.ID_sv
    WHERE k.Dang_o_KTX = 1 AND ($1 = '' OR k.Nam_hoc = $1)
    GROUP BY k.ID_phong_ktx;
$$ LANGUAGE sql;

-- The rooms whose number contains So_phong_ktx, of the building ID_nha_ktx (0: every building),
-- ordered by campus, building, floor and number; Con_trong: the beds free now.
CREATE OR REPLACE FUNCTION STU_PhongKyTucXa_DanhSach(So_phong_ktx varchar, ID_nha_ktx int)
RETURNS TABLE(ID_phong_ktx int, ID_co_so int, Ten_co_so varchar, ID_nha_ktx int, Ten_nha varchar, ID_tang int,
    Ten_tang text, ID_loai_phong int, Loai_phong varchar, So_phong_ktx varchar, Suc_chua int,
    So_tien_mot_nguoi numeric, Thiet_bi varchar, Con_trong int) AS $$
    SELECT p.ID_phong_ktx, p.ID_co_so, c.Ten_co_so, p.ID_nha_ktx, t.Ten_nha, p.ID_tang, 'Tầng ' || p.ID_tang,
           coalesce(p.ID_loai_phong, 0), l.Loai_phong, p.So_phong_ktx, p.Suc_chua, p.So_tien_mot_nguoi, p.Thiet_bi,
           p.Suc_chua - coalesce(d.Da_chua, 0)
    FROM STU_PhongKyTucXa p
    JOIN PLAN_COSODAOTAO c ON c.ID_co_so = p.ID_co_so
    JOIN STU_ToaNhaKyTucXa t ON t.ID_nha_ktx = p.ID_nha_ktx
    LEFT JOIN STU_LoaiPhongKTX l ON l.ID_loai_phong = p.ID_loai_phong
    LEFT JOIN STU_PhongKyTucXa_DaChua('') d ON d.ID_phong_ktx = p.ID_phong_ktx
    WHERE p.So_phong_ktx ILIKE '%' || coalesce($1, '') || '%' AND ($2 = 0 OR p.ID_nha_ktx = $2)
    ORDER BY p.ID_co_so, p.ID_nha_ktx, p.ID_tang, p.So_phong_ktx;
$$ LANGUAGE sql;

-- Adds a room (ID_phong_ktx 0) or changes it. ID_loai_phong 0: no type.
CREATE OR REPLACE FUNCTION STU_PhongKyTucXa_Luu(ID_phong_ktx int, ID_co_so int, ID_nha_ktx int, ID_tang int,
    ID_loai_phong int, So_phong_ktx varchar, Suc_chua int, So_tien_mot_nguoi numeric, Thiet_bi varchar)
RETURNS void AS $$
    UPDATE STU_PhongKyTucXa p SET ID_co_so = $2, ID_nha_ktx = $3, ID_tang = $4, ID_loai_phong = nullif($5, 0),
        So_phong_ktx = $6, Suc_chua = $7, So_tien_mot_nguoi = $8, Thiet_bi = coalesce($9, '')
    WHERE $1 <> 0 AND p.ID_phong_ktx = $1;
    INSERT INTO STU_PhongKyTucXa (ID_co_so, ID_nha_ktx, ID_tang, ID_loai_phong, So_phong_ktx, Suc_chua,
        So_tien_mot_nguoi, Thiet_bi)
    SELECT $2, $3, $4, nullif($5, 0), $6, $7, $8, coalesce($9, '') WHERE $1 = 0;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_PhongKyTucXa_Xoa(ID_phong_ktx int)
RETURNS void AS $$
    DELETE FROM STU_PhongKyTucXa p WHERE p.ID_phong_ktx = $1;
$$ LANGUAGE sql;

-- The residents of the building, floor and room given (0: any), of the school year Nam_hoc
-- ('': any), living there now (Dang_o_KTX = 1) or moved out (0); ordered by building, floor,
-- room and name; Ten_lop: the class (a staff member's office) given on moving in.
CREATE OR REPLACE FUNCTION STU_DanhSachSinhVienKTX_Load(ID_nha_ktx int, ID_tang int, ID_phong_ktx int,
    Nam_hoc varchar, Dang_o_KTX int)
RETURNS TABLE(ID_DS int, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ten_lop varchar, ID_gioi_tinh int,
    ID_co_so int, ID_nha_ktx int, Ten_nha varchar, ID_tang int, Ten_tang text, ID_phong_ktx int, So_phong_ktx varchar,
    Suc_chua int, Nam_hoc varchar, Hoc_ky int, Ngay_nhap_phong timestamp, Ghi_chu_nhap_phong varchar,
    Ngay_tra_phong timestamp, Ghi_chu_tra_phong varchar, Ghi_chu varchar, So_thang_da_o int) AS $$
    SELECT k.ID_DS, k.ID_sv, coalesce(hs.Ma_sv, ''), coalesce(hs.Ho_ten, k.Ho_ten), k.Ten_lop,
           coalesce(hs.ID_gioi_tinh, -1), p.ID_co_so, p.ID_nha_ktx, t.Ten_nha, p.ID_tang, 'Tầng ' || p.ID_tang,
           p.ID_phong_ktx, p.So_phong_ktx, p.Suc_chua, k.Nam_hoc, k.Hoc_ky, k.Ngay_nhap_phong, k.Ghi_chu_nhap_phong,
           k.Ngay_tra_phong, k.Ghi_chu_tra_phong, k.Ghi_chu, k.So_thang_da_o
    FROM STU_DanhSachSinhVienKTX k
    JOIN STU_PhongKyTucXa p ON p.ID_phong_ktx = k.ID_phong_ktx
    JOIN STU_ToaNhaKyTucXa t ON t.ID_nha_ktx = p.ID_nha_ktx
    LEFT JOIN STU_HoSoSinhVien hs ON hs.ID_sv = k.ID_sv
    WHERE ($1 = 0 OR p.ID_nha_ktx = $1) AND ($2 = 0 OR p.ID_tang = $2) AND ($3 = 0 OR p.ID_phong_ktx = $3)
      AND ($4 = '' OR k.Nam_hoc = $4) AND k.Dang_o_KTX = $5
    ORDER BY t.Ten_nha, p.ID_nha_ktx, p.ID_tang, p.So_phong_ktx, p.ID_phong_ktx,
             regexp_replace(coalesce(hs.Ho_ten, k.Ho_ten), '^.* ', ''), k.ID_DS;
$$ LANGUAGE sql;

-- A room's capacity, the residents living there in the school year and their gender (-1: none).
CREATE OR REPLACE FUNCTION STU_DanhSachSinhVienKTX_Phong(Nam_hoc varchar, ID_phong_ktx int)
RETURNS TABLE(Suc_chua int, Da_chua int, ID_gioi_tinh int) AS $$
    SELECT p.Suc_chua, coalesce(d.Da_chua, 0), coalesce(d.ID_gioi_tinh, -1)
    FROM STU_PhongKyTucXa p LEFT JOIN STU_PhongKyTucXa_DaChua(coalesce($1, '')) d ON d.ID_phong_ktx = p.ID_phong_ktx
    WHERE p.ID_phong_ktx = $2;
$$ LANGUAGE sql;

-- Adds a stay (ID_DS 0) or changes the stay ID_DS of the resident ID_sv (the name and office
-- stay as they were).
CREATE OR REPLACE FUNCTION STU_DanhSachSinhVienKTX_Luu(ID_DS int, ID_sv int, Ho_ten varchar, Ten_lop varchar,
    ID_phong_ktx int, Nam_hoc varchar, Hoc_ky int, Ngay_nhap_phong timestamp, Ghi_chu_nhap_phong varchar,
    Ngay_tra_phong timestamp, Ghi_chu_tra_phong varchar, Ghi_chu varchar, So_thang_da_o int, Dang_o_KTX int)
RETURNS void AS $$
    UPDATE STU_DanhSachSinhVienKTX k SET ID_phong_ktx = $5, Nam_hoc = $6, Hoc_ky = $7, Ngay_nhap_phong = $8,
        Ghi_chu_nhap_phong = coalesce($9, ''), Ngay_tra_phong = $10, Ghi_chu_tra_phong = coalesce($11, ''),
        Ghi_chu = coalesce($12, ''), So_thang_da_o = $13, Dang_o_KTX = $14
    WHERE $1 <> 0 AND k.ID_DS = $1 AND k.ID_sv = $2;
    INSERT INTO STU_DanhSachSinhVienKTX (ID_sv, Ho_ten, Ten_lop, ID_phong_ktx, Nam_hoc, Hoc_ky, Ngay_nhap_phong,
        Ghi_chu_nhap_phong, Ngay_tra_phong, Ghi_chu_tra_phong, Ghi_chu, So_thang_da_o, Dang_o_KTX)
    SELECT $2, coalesce($3, ''), coalesce($4, ''), $5, $6, $7, $8, coalesce($9, ''), $10, coalesce($11, ''),
        coalesce($12, ''), $13, $14
    WHERE $1 = 0;
$$ LANGUAGE sql;

-- Each student's latest stay in the term Hoc_ky of Nam_hoc (lorlaVia_QuanLySinhVienKTX).
CREATE OR REPLACE FUNCTION STU_SinhVienKTX_Load(Nam_hoc varchar, Hoc_ky int)
RETURNS TABLE(Chon boolean, ID_DS int, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp,
    Gioi_tinh varchar, Ten_lop varchar, Chuyen_nganh varchar, Ten_khoa varchar, Ten_he varchar, Ten_co_so varchar,
    Ten_nha varchar, ID_tang int, ID_phong_ktx int, So_phong_KTX varchar, Ngay_nhap_phong timestamp,
    Ghi_chu_nhap_phong varchar, Ngay_tra_phong timestamp, Ghi_chu_tra_phong varchar) AS $$
    SELECT false, k.ID_DS, k.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, gt.Gioi_tinh, l.Ten_lop, cn.Chuyen_nganh,
           kh.Ten_khoa, h.Ten_he, c.Ten_co_so, t.Ten_nha, p.ID_tang, p.ID_phong_ktx, p.So_phong_ktx,
           k.Ngay_nhap_phong, k.Ghi_chu_nhap_phong, k.Ngay_tra_phong, k.Ghi_chu_tra_phong
    FROM STU_DanhSachSinhVienKTX k
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = k.ID_sv
    JOIN STU_PhongKyTucXa p ON p.ID_phong_ktx = k.ID_phong_ktx
    JOIN STU_ToaNhaKyTucXa t ON t.ID_nha_ktx = p.ID_nha_ktx
    JOIN PLAN_COSODAOTAO c ON c.ID_co_so = p.ID_co_so
    LEFT JOIN STU_GioiTinh gt ON gt.ID_gioi_tinh = hs.ID_gioi_tinh
    LEFT JOIN LATERAL (SELECT ds.ID_lop FROM STU_DanhSach ds WHERE ds.ID_sv = k.ID_sv
                       ORDER BY ds.Trang_thai, ds.ID_lop DESC LIMIT 1) ds ON true
    LEFT JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
    LEFT JOIN STU_Khoa kh ON kh.ID_khoa = l.ID_khoa
    LEFT JOIN STU_He h ON h.ID_he = l.ID_he
    WHERE k.Nam_hoc = $1 AND k.Hoc_ky = $2
      AND k.ID_DS = (SELECT max(m.ID_DS) FROM STU_DanhSachSinhVienKTX m
                     WHERE m.ID_sv = k.ID_sv AND m.Nam_hoc = $1 AND m.Hoc_ky = $2)
    ORDER BY t.Ten_nha, p.So_phong_ktx, regexp_replace(hs.Ho_ten, '^.* ', ''), hs.Ho_ten;
$$ LANGUAGE sql;

-- What lorlaVia_QuanLySinhVienKTX does to a student's latest stay in the term (if in the room
-- ID_phong_ktx; 0: any): Viec 'NhapPhong' (moves in on Ngay with the note), 'TraPhong' (moves
-- out on Ngay with the note), 'HuyNhapPhong' and 'HuyTraPhong' (undo those), 'ChuyenPhong' (into
-- the room ID_phong_moi). Gives the number of stays changed.
CREATE OR REPLACE FUNCTION STU_SinhVienKTX_CapNhat(Viec varchar, ID_sv int, Nam_hoc varchar, Hoc_ky int,
    ID_phong_ktx int, ID_phong_moi int, Ngay timestamp, Ghi_chu varchar)
RETURNS int AS $$
    WITH s AS (
        SELECT max(k.ID_DS) AS ID_DS FROM STU_DanhSachSinhVienKTX k
        WHERE k.ID_sv = $2 AND k.Nam_hoc = $3 AND k.Hoc_ky = $4 AND ($5 = 0 OR k.ID_phong_ktx = $5)),
    u AS (
        UPDATE STU_DanhSachSinhVienKTX k SET
            Ngay_nhap_phong = CASE $1 WHEN 'NhapPhong' THEN $7 WHEN 'HuyNhapPhong' THEN NULL ELSE k.Ngay_nhap_phong END,
            Ghi_chu_nhap_phong = CASE $1 WHEN 'NhapPhong' THEN coalesce($8, '') WHEN 'HuyNhapPhong' THEN '' ELSE k.Ghi_chu_nhap_phong END,
            Ngay_tra_phong = CASE $1 WHEN 'TraPhong' THEN $7 WHEN 'HuyTraPhong' THEN NULL ELSE k.Ngay_tra_phong END,
            Ghi_chu_tra_phong = CASE $1 WHEN 'TraPhong' THEN coalesce($8, '') WHEN 'HuyTraPhong' THEN '' ELSE k.Ghi_chu_tra_phong END,
            Dang_o_KTX = CASE $1 WHEN 'NhapPhong' THEN 1 WHEN 'HuyTraPhong' THEN 1
                                 WHEN 'TraPhong' THEN 0 WHEN 'HuyNhapPhong' THEN 0 ELSE k.Dang_o_KTX END,
            ID_phong_ktx = CASE $1 WHEN 'ChuyenPhong' THEN $6 ELSE k.ID_phong_ktx END
        FROM s WHERE k.ID_DS = s.ID_DS
        RETURNING 1)
    SELECT count(*)::int FROM u;
$$ LANGUAGE sql;

-- Every room with its readings of the month Thang of the term Ky of Nam_hoc (ID_dien_nuoc 0 and
-- readings 0 where none were taken), ordered by building and number.
CREATE OR REPLACE FUNCTION STU_DienNuocKTX_Load(Thang int, Ky int, Nam_hoc varchar)
RETURNS TABLE(Chon boolean, ID_phong_ktx int, Ten_nha varchar, So_phong_ktx varchar, Suc_chua int,
    Chi_so_dien float8, Chi_so_nuoc int, ID_dien_nuoc int, Thang int, Ky int, Nam_hoc varchar) AS $$
    SELECT false, p.ID_phong_ktx, t.Ten_nha, p.So_phong_ktx, p.Suc_chua, coalesce(d.Chi_so_dien, 0),
           coalesce(d.Chi_so_nuoc, 0), coalesce(d.ID_dien_nuoc, 0), $1, $2, $3
    FROM STU_PhongKyTucXa p
    JOIN STU_ToaNhaKyTucXa t ON t.ID_nha_ktx = p.ID_nha_ktx
    LEFT JOIN STU_DienNuocKTX d ON d.ID_phong_ktx = p.ID_phong_ktx AND d.Thang = $1 AND d.Ky = $2 AND d.Nam_hoc = $3
    ORDER BY t.Ten_nha, p.So_phong_ktx;
$$ LANGUAGE sql;

-- Adds a room's readings of a month (ID_dien_nuoc 0) or changes them.
CREATE OR REPLACE FUNCTION STU_DienNuocKTX_Luu(ID_dien_nuoc int, ID_phong_ktx int, Thang int, Ky int,
    Nam_hoc varchar, Chi_so_dien float8, Chi_so_nuoc int)
RETURNS void AS $$
    UPDATE STU_DienNuocKTX d SET Chi_so_dien = $6, Chi_so_nuoc = $7 WHERE $1 <> 0 AND d.ID_dien_nuoc = $1;
    INSERT INTO STU_DienNuocKTX (ID_phong_ktx, Thang, Ky, Nam_hoc, Chi_so_dien, Chi_so_nuoc)
    SELECT $2, $3, $4, $5, $6, $7 WHERE $1 = 0;
$$ LANGUAGE sql;

-- The readings of the term by room and month, each with what was used since the month before
-- (the first month's use is left empty).
CREATE OR REPLACE FUNCTION STU_DienNuocKTX_BaoCao(Ky int, Nam_hoc varchar)
RETURNS TABLE(Ten_nha varchar, So_phong_ktx varchar, Thang int, Chi_so_dien float8, Dien_tieu_thu float8,
    Chi_so_nuoc int, Nuoc_tieu_thu int) AS $$
    SELECT t.Ten_nha, p.So_phong_ktx, d.Thang, d.Chi_so_dien,
           d.Chi_so_dien - lag(d.Chi_so_dien) OVER w, d.Chi_so_nuoc, d.Chi_so_nuoc - lag(d.Chi_so_nuoc) OVER w
    FROM STU_DienNuocKTX d
    JOIN STU_PhongKyTucXa p ON p.ID_phong_ktx = d.ID_phong_ktx
    JOIN STU_ToaNhaKyTucXa t ON t.ID_nha_ktx = p.ID_nha_ktx
    WHERE d.Ky = $1 AND d.Nam_hoc = $2
    WINDOW w AS (PARTITION BY d.ID_phong_ktx ORDER BY d.Thang)
    ORDER BY t.Ten_nha, p.So_phong_ktx, d.Thang;
$$ LANGUAGE sql;

-- A student's stays, the latest first, with the ward's name.
CREATE OR REPLACE FUNCTION STU_NoiNgoaiTru_Load(ID_sv int)
RETURNS TABLE(ID_sv int, Tu_ngay timestamp, Den_ngay timestamp, Lan_chuyen int, Trang_thai smallint,
    ID_phong_ktx int, Dia_chi varchar, ID_phuong int, Ten_phuong varchar, Dien_thoai varchar, Ten_chu_ho varchar,
    Ghi_chu varchar) AS $$
    SELECT n.ID_sv, n.Tu_ngay, n.Den_ngay, n.Lan_chuyen, n.Trang_thai, n.ID_phong_ktx, n.Dia_chi, n.ID_phuong,
           ph.Ten_phuong, n.Dien_thoai, n.Ten_chu_ho, n.Ghi_chu
    FROM STU_NoiNgoaiTru n LEFT JOIN STU_Phuong ph ON ph.ID_phuong = n.ID_phuong
    WHERE n.ID_sv = $1
    ORDER BY n.Tu_ngay DESC;
$$ LANGUAGE sql;

-- Adds a stay; Lan_chuyen 0 numbers it after the student's others.
CREATE OR REPLACE FUNCTION STU_NoiNgoaiTru_Them(ID_sv int, Tu_ngay timestamp, Lan_chuyen int, Trang_thai int,
    ID_phong_ktx int, Dia_chi varchar, So_nha varchar, ID_tinh int, ID_huyen int, ID_xa int, Ten_chu_ho varchar,
    Dien_thoai_chu_ho varchar, Dien_thoai varchar, Ghi_chu varchar)
RETURNS void AS $$
    INSERT INTO STU_NoiNgoaiTru (ID_sv, Tu_ngay, Lan_chuyen, Trang_thai, ID_phong_ktx, Dia_chi, So_nha, ID_tinh,
        ID_huyen, ID_xa, Ten_chu_ho, Dien_thoai_chu_ho, Dien_thoai, Ghi_chu)
    SELECT $1, $2, CASE WHEN $3 > 0 THEN $3 ELSE coalesce(max(n.Lan_chuyen), 0) + 1 END, $4, $5, coalesce($6, ''),
        coalesce($7, ''), $8, $9, $10, coalesce($11, ''), coalesce($12, ''), coalesce($13, ''), coalesce($14, '')
    FROM STU_NoiNgoaiTru n WHERE n.ID_sv = $1;
$$ LANGUAGE sql;

-- Changes the stay of ID_sv that began on Tu_ngay.
CREATE OR REPLACE FUNCTION STU_NoiNgoaiTru_Sua(ID_sv int, Tu_ngay timestamp, Den_ngay timestamp, ID_phuong int,
    Dia_chi varchar, Dien_thoai varchar, Ten_chu_ho varchar, Ghi_chu varchar)
RETURNS void AS $$
    UPDATE STU_NoiNgoaiTru n SET Den_ngay = $3, ID_phuong = $4, Dia_chi = coalesce($5, ''),
        Dien_thoai = coalesce($6, ''), Ten_chu_ho = coalesce($7, ''), Ghi_chu = coalesce($8, '')
    WHERE n.ID_sv = $1 AND n.Tu_ngay = $2;
$$ LANGUAGE sql;

-- Ends the student's stays still running on Den_ngay.
CREATE OR REPLACE FUNCTION STU_NoiNgoaiTru_DenNgay(ID_sv int, Den_ngay timestamp)
RETURNS void AS $$
    UPDATE STU_NoiNgoaiTru n SET Den_ngay = $2 WHERE n.ID_sv = $1 AND n.Den_ngay IS NULL;
$$ LANGUAGE sql;

-- Sets Trang_thai of the stay of ID_sv that began on Tu_ngay, or of all the student's stays
-- (Tu_ngay none).
CREATE OR REPLACE FUNCTION STU_NoiNgoaiTru_TrangThai(ID_sv int, Tu_ngay timestamp, Trang_thai int)
RETURNS void AS $$
    UPDATE STU_NoiNgoaiTru n SET Trang_thai = $3 WHERE n.ID_sv = $1 AND ($2 IS NULL OR n.Tu_ngay = $2);
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_NoiNgoaiTru_Xoa(ID_sv int, Tu_ngay timestamp)
RETURNS void AS $$
    DELETE FROM STU_NoiNgoaiTru n WHERE n.ID_sv = $1 AND n.Tu_ngay = $2;
$$ LANGUAGE sql;

-- The students studying in the programme ID_he with their latest stay: Noi_tru 'yes' in the
-- dormitory, 'no' off campus (none without a stay), and its place.
CREATE OR REPLACE FUNCTION STU_DanhSachSV_NgoaiTru(ID_he int)
RETURNS TABLE(ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar, Noi_tru text,
    ID_tinh int, ID_huyen int, ID_xa int, Dia_chi varchar, Ten_chu_ho varchar, Dien_thoai varchar) AS $$
    SELECT hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop,
           CASE WHEN n.ID_sv IS NULL THEN NULL WHEN n.ID_phong_ktx > 0 THEN 'yes' ELSE 'no' END,
           n.ID_tinh, n.ID_huyen, n.ID_xa, n.Dia_chi, n.Ten_chu_ho, n.Dien_thoai
    FROM STU_DanhSach ds
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN LATERAL (SELECT * FROM STU_NoiNgoaiTru x WHERE x.ID_sv = ds.ID_sv ORDER BY x.Tu_ngay DESC LIMIT 1) n ON true
    WHERE l.ID_he = $1 AND ds.Trang_thai = 0
    ORDER BY l.Ten_lop, regexp_replace(hs.Ho_ten, '^.* ', ''), hs.Ho_ten;
$$ LANGUAGE sql;

-- Discipline, emulation titles, class officers, form teachers, status decisions.

-- The discipline decisions of a term with students in the listed classes ('' : any), one row a
-- decision: lifted when every such student's punishment is, with the last lift's date
-- (dd/MM/yyyy) and reason ('' when none).
CREATE OR REPLACE FUNCTION STU_KyLuat_DanhSach(ID_lops varchar, Hoc_ky int, Nam_hoc varchar)
RETURNS TABLE(ID_ky_luat int, So_QD varchar, Ngay_QD timestamp, ID_hanh_vi int, Hanh_vi varchar, ID_xu_ly int,
    Xu_ly varchar, Xoa_ky_luat boolean, Ngay_xoa varchar, Lydo_xoa varchar, Noi_dung varchar) AS $$
    SELECT k.ID_ky_luat, k.So_QD, k.Ngay_QD, k.ID_hanh_vi, h.Hanh_vi, k.ID_xu_ly, x.Xu_ly,
           bool_and(s.Xoa_ky_luat <> 0),
           coalesce(to_char(max(s.Ngay_xoa), 'DD/MM/YYYY'), ''),
           coalesce((array_agg(s.Lydo_xoa ORDER BY s.Ngay_xoa DESC NULLS LAST))[1], ''),
           k.Noi_dung
    FROM STU_KyLuat k
    JOIN STU_KyLuatSinhVien s ON s.ID_ky_luat = k.ID_ky_luat
    LEFT JOIN dmHanhVi h ON h.ID_hanh_vi = k.ID_hanh_vi
    LEFT JOIN dmXuLy x ON x.ID_xu_ly = k.ID_xu_ly
    WHERE k.Hoc_ky = $2 AND k.Nam_hoc = $3
      AND (coalesce($1, '') = '' OR s.ID_sv IN (SELECT ds.ID_sv FROM STU_DanhSach ds WHERE ds.ID_lop = ANY (STU_ID_List($1))))
    GROUP BY k.ID_ky_luat, h.Hanh_vi, x.Xu_ly
    ORDER BY k.Ngay_QD, k.So_QD;
$$ LANGUAGE sql;

-- The students of a discipline decision in the listed classes ('' : any), each with a class of
-- theirs (the one they study in first).
CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_DanhSach(ID_lops varchar, ID_ky_luat int)
RETURNS TABLE(Chon boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar,
    Xoa_ky_luat boolean, Ngay_xoa timestamp, Lydo_xoa varchar) AS $$
    SELECT * FROM (
        SELECT DISTINCT ON (hs.ID_sv) false, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop,
               s.Xoa_ky_luat <> 0, s.Ngay_xoa, s.Lydo_xoa
        FROM STU_KyLuatSinhVien s
        JOIN STU_HoSoSinhVien hs ON hs.ID_sv = s.ID_sv
        LEFT JOIN STU_DanhSach ds ON ds.ID_sv = s.ID_sv
        LEFT JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
        WHERE s.ID_ky_luat = $2 AND (coalesce($1, '') = '' OR ds.ID_lop = ANY (STU_ID_List($1)))
        ORDER BY hs.ID_sv, ds.Trang_thai, ds.ID_lop) t
    ORDER BY t.Ten_lop, regexp_replace(t.Ho_ten, '^.* ', ''), t.Ho_ten;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_KyLuat_Load(ID_ky_luat int)
RETURNS SETOF STU_KyLuat AS $$
    SELECT * FROM STU_KyLuat k WHERE k.ID_ky_luat = $1;
$$ LANGUAGE sql;

-- The decision of that number in that term, or 0.
CREATE OR REPLACE FUNCTION STU_KyLuat_Tim(So_QD varchar, Hoc_ky int, Nam_hoc varchar)
RETURNS int AS $$
    SELECT coalesce((SELECT min(k.ID_ky_luat) FROM STU_KyLuat k WHERE k.So_QD = $1 AND k.Hoc_ky = $2 AND k.Nam_hoc = $3), 0);
$$ LANGUAGE sql;

-- Adds a decision (ID_ky_luat 0) or changes it; gives its number.
CREATE OR REPLACE FUNCTION STU_KyLuat_Luu(ID_ky_luat int, So_QD varchar, Ngay_QD timestamp, Hoc_ky int, Nam_hoc varchar,
    ID_hanh_vi int, ID_xu_ly int, Noi_dung varchar)
RETURNS int AS $$
DECLARE id int := $1;
BEGIN
    IF id = 0 THEN
        INSERT INTO STU_KyLuat (So_QD, Ngay_QD, Hoc_ky, Nam_hoc, ID_hanh_vi, ID_xu_ly, Noi_dung)
        VALUES ($2, $3, $4, $5, $6, $7, coalesce($8, '')) RETURNING STU_KyLuat.ID_ky_luat INTO id;
    ELSE
        UPDATE STU_KyLuat k SET So_QD = $2, Ngay_QD = $3, Hoc_ky = $4, Nam_hoc = $5, ID_hanh_vi = $6, ID_xu_ly = $7,
               Noi_dung = coalesce($8, '') WHERE k.ID_ky_luat = id;
    END IF;
    RETURN id;
END;
$$ LANGUAGE plpgsql;

-- The decision punishes exactly the listed students ("3,7"): the others are taken off it, those
-- new to it added; those it kept keep their lifts.
CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_Luu(ID_ky_luat int, ID_svs varchar)
RETURNS void AS $$
    DELETE FROM STU_KyLuatSinhVien s WHERE s.ID_ky_luat = $1 AND s.ID_sv <> ALL (STU_ID_List($2));
    INSERT INTO STU_KyLuatSinhVien (ID_ky_luat, ID_sv) SELECT $1, x FROM unnest(STU_ID_List($2)) x
    ON CONFLICT DO NOTHING;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_Them(ID_ky_luat int, ID_sv int)
RETURNS void AS $$
    INSERT INTO STU_KyLuatSinhVien (ID_ky_luat, ID_sv) VALUES ($1, $2) ON CONFLICT DO NOTHING;
$$ LANGUAGE sql;

-- Lifts (Xoa_ky_luat 1) a student's punishment, or restores it.
CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_CapNhat(ID_sv int, ID_ky_luat int, Xoa_ky_luat int, Ngay_xoa timestamp, Lydo_xoa varchar)
RETURNS void AS $$
    UPDATE STU_KyLuatSinhVien s SET Xoa_ky_luat = $3, Ngay_xoa = $4, Lydo_xoa = coalesce($5, '')
    WHERE s.ID_sv = $1 AND s.ID_ky_luat = $2;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_KyLuatSinhVien_Xoa(ID_ky_luat int)
RETURNS void AS $$
    DELETE FROM STU_KyLuatSinhVien s WHERE s.ID_ky_luat = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_KyLuat_Xoa(ID_ky_luat int)
RETURNS void AS $$
    DELETE FROM STU_KyLuat k WHERE k.ID_ky_luat = $1;
$$ LANGUAGE sql;

-- The students of the listed classes with violations in the term: their points and the highest
-- warning level those reach ('' : none).
CREATE OR REPLACE FUNCTION STU_XuLyViPham_TongHop(Hoc_ky int, Nam_hoc varchar, ID_lops varchar)
RETURNS TABLE(ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar, Tong_diem numeric,
    Muc_canh_bao varchar) AS $$
    SELECT hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop, v.Tong_diem,
           coalesce((SELECT m.Muc_canh_bao FROM STU_MucCanhBaoViPham m WHERE m.Tu_diem <= v.Tong_diem
                     ORDER BY m.Tu_diem DESC LIMIT 1), '')
    FROM (SELECT p.ID_sv, sum(p.Diem) AS Tong_diem FROM STU_ViPham p WHERE p.Hoc_ky = $1 AND p.Nam_hoc = $2 GROUP BY p.ID_sv) v
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = v.ID_sv
    JOIN STU_DanhSach ds ON ds.ID_sv = v.ID_sv AND ds.ID_lop = ANY (STU_ID_List($3))
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    ORDER BY l.Ten_lop, regexp_replace(hs.Ho_ten, '^.* ', ''), hs.Ho_ten;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_XuLyViPham_ChiTiet(Hoc_ky int, Nam_hoc varchar, ID_sv int)
RETURNS TABLE(Ngay_vi_pham timestamp, Noi_dung varchar, Diem numeric) AS $$
    SELECT p.Ngay_vi_pham, p.Noi_dung, p.Diem FROM STU_ViPham p
    WHERE p.Hoc_ky = $1 AND p.Nam_hoc = $2 AND p.ID_sv = $3 ORDER BY p.Ngay_vi_pham, p.ID_vi_pham;
$$ LANGUAGE sql;

-- The classes' emulation titles of a term.
CREATE OR REPLACE FUNCTION STU_DanhHieuTapThe_DanhSach(Hoc_ky int, Nam_hoc varchar)
RETURNS TABLE(ID_lop int, ID_danh_hieu int, Danh_hieu varchar, ID_cap int, Ly_do varchar) AS $$
    SELECT t.ID_lop, t.ID_danh_hieu, d.Danh_hieu, t.ID_cap, t.Ly_do FROM STU_DanhHieuTapThe t
    JOIN STU_DanhHieu d ON d.ID_danh_hieu = t.ID_danh_hieu
    WHERE t.Hoc_ky = $1 AND t.Nam_hoc = $2;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhHieuTapThe_Tim(Hoc_ky int, Nam_hoc varchar, ID_lop int)
RETURNS bigint AS $$
    SELECT count(*) FROM STU_DanhHieuTapThe t WHERE t.Hoc_ky = $1 AND t.Nam_hoc = $2 AND t.ID_lop = $3;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhHieuTapThe_Luu(Hoc_ky int, Nam_hoc varchar, ID_lop int, ID_danh_hieu int, ID_cap int, Ly_do varchar)
RETURNS void AS $$
    INSERT INTO STU_DanhHieuTapThe (Hoc_ky, Nam_hoc, ID_lop, ID_danh_hieu, ID_cap, Ly_do)
    VALUES ($1, $2, $3, $4, $5, coalesce($6, ''))
    ON CONFLICT (Hoc_ky, Nam_hoc, ID_lop) DO UPDATE SET ID_danh_hieu = $4, ID_cap = $5, Ly_do = coalesce($6, '');
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhHieuTapThe_Xoa(Hoc_ky int, Nam_hoc varchar, ID_lop int)
RETURNS void AS $$
    DELETE FROM STU_DanhHieuTapThe t WHERE t.Hoc_ky = $1 AND t.Nam_hoc = $2 AND t.ID_lop = $3;
$$ LANGUAGE sql;

-- The officers of the listed classes, in the column order of
-- DanhSachSinhVien_Bussines.Danh_sach_sinh_vien_can_bo, then their contacts.
CREATE OR REPLACE FUNCTION STU_CanBoLop_DanhSach(ID_lops varchar)
RETURNS TABLE(Chon boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar,
    ID_chuc_danh int, Chuc_danh varchar, ID_chuc_danh_kiem int, Chuc_danh_kiem varchar, Nam_bat_dau int,
    Nam_ket_thuc int, Email varchar, Dien_thoai_NR varchar) AS $$
    SELECT false, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop, c.ID_chuc_danh, cd.Chuc_danh,
           c.ID_chuc_danh_kiem, c.Chuc_danh_kiem, c.Nam_bat_dau, c.Nam_ket_thuc, hs.Email, hs.DienThoai_CaNhan
    FROM STU_CanBoLop c
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = c.ID_sv
    JOIN STU_DanhSach ds ON ds.ID_sv = c.ID_sv AND ds.ID_lop = ANY (STU_ID_List($1))
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    JOIN dmChucDanhSinhVien cd ON cd.ID_chuc_danh = c.ID_chuc_danh
    ORDER BY l.Ten_lop, c.Nam_bat_dau, c.ID_chuc_danh, hs.Ho_ten;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_CanBoLop_Tim(ID_sv int, Nam_bat_dau int, ID_chuc_danh int)
RETURNS bigint AS $$
    SELECT count(*) FROM STU_CanBoLop c WHERE c.ID_sv = $1 AND c.Nam_bat_dau = $2 AND c.ID_chuc_danh = $3;
$$ LANGUAGE sql;

-- Sets the end year and the second position of the student's position from that year (adding it).
CREATE OR REPLACE FUNCTION STU_CanBoLop_Luu(ID_sv int, Nam_bat_dau int, ID_chuc_danh int, Nam_ket_thuc int,
    ID_chuc_danh_kiem int, Chuc_danh_kiem varchar)
RETURNS void AS $$
    INSERT INTO STU_CanBoLop (ID_sv, Nam_bat_dau, ID_chuc_danh, Nam_ket_thuc, ID_chuc_danh_kiem, Chuc_danh_kiem)
    VALUES ($1, $2, $3, $4, nullif($5, 0), coalesce($6, ''))
    ON CONFLICT (ID_sv, Nam_bat_dau, ID_chuc_danh) DO UPDATE
    SET Nam_ket_thuc = $4, ID_chuc_danh_kiem = nullif($5, 0), Chuc_danh_kiem = coalesce($6, '');
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_CanBoLop_Xoa(ID_sv int, Nam_bat_dau int, ID_chuc_danh int)
RETURNS void AS $$
    DELETE FROM STU_CanBoLop c WHERE c.ID_sv = $1 AND c.Nam_bat_dau = $2 AND c.ID_chuc_danh = $3;
$$ LANGUAGE sql;

-- The student's class: the one they study in, else the last one.
CREATE OR REPLACE FUNCTION STU_DanhSach_LopHienTai(ID_sv int)
RETURNS TABLE(ID_lop int) AS $$
    SELECT ds.ID_lop FROM STU_DanhSach ds WHERE ds.ID_sv = $1 ORDER BY ds.Trang_thai <> 0, ds.ID_lop DESC LIMIT 1;
$$ LANGUAGE sql;

-- The status decision of that number in that term, or 0.
CREATE OR REPLACE FUNCTION STU_QuyetDinhThoiHoc_Tim(So_qd varchar, Hoc_ky int, Nam_hoc varchar)
RETURNS int AS $$
    SELECT coalesce((SELECT min(q.ID_qd) FROM STU_QuyetDinhThoiHoc q WHERE q.So_qd = $1 AND q.Hoc_ky = $2 AND q.Nam_hoc = $3), 0);
$$ LANGUAGE sql;

-- Adds a status decision (ID_qd 0) or changes it; gives its number.
CREATE OR REPLACE FUNCTION STU_QuyetDinhThoiHoc_Luu(ID_qd int, So_qd varchar, Ngay_qd timestamp, Hoc_ky int, Nam_hoc varchar,
    Ly_do varchar, Loai_qd int, ID_ly_do_ra int)
RETURNS int AS $$
DECLARE id int := $1;
BEGIN
    IF id = 0 THEN
        INSERT INTO STU_QuyetDinhThoiHoc (So_qd, Ngay_qd, Hoc_ky, Nam_hoc, Ly_do, Loai_qd, ID_ly_do_ra)
        VALUES ($2, $3, $4, $5, coalesce($6, ''), $7, $8) RETURNING STU_QuyetDinhThoiHoc.ID_qd INTO id;
    ELSE
        UPDATE STU_QuyetDinhThoiHoc q SET So_qd = $2, Ngay_qd = $3, Hoc_ky = $4, Nam_hoc = $5, Ly_do = coalesce($6, ''),
               Loai_qd = $7, ID_ly_do_ra = $8 WHERE q.ID_qd = id;
    END IF;
    RETURN id;
END;
$$ LANGUAGE plpgsql;

CREATE OR REPLACE FUNCTION STU_QuyetDinhThoiHocChiTiet_Tim(ID_qd int, ID_sv int)
RETURNS bigint AS $$
    SELECT count(*) FROM STU_QuyetDinhThoiHocChiTiet c WHERE c.ID_qd = $1 AND c.ID_sv = $2;
$$ LANGUAGE sql;

-- The student's line in the decision: the class left, the class gone to (0: none), the type.
CREATE OR REPLACE FUNCTION STU_QuyetDinhThoiHocChiTiet_Luu(ID_qd int, ID_sv int, ID_lop_cu int, ID_lop_moi int, Loai_qd int)
RETURNS void AS $$
    INSERT INTO STU_QuyetDinhThoiHocChiTiet (ID_qd, ID_sv, ID_lop_cu, ID_lop_moi, Loai_qd)
    VALUES ($1, $2, nullif($3, 0), nullif($4, 0), $5)
    ON CONFLICT (ID_qd, ID_sv) DO UPDATE SET ID_lop_cu = nullif($3, 0), ID_lop_moi = nullif($4, 0), Loai_qd = $5;
$$ LANGUAGE sql;

-- Admissions: class placement (PhanLop_Bussines, DanhSach_Bussines, HoSo_Bussines, lorlaVia_Lop).

-- One search condition of STU_PhanLop_DanhSach on the field, with the operator, against the
-- value $n; '' when field or operator is empty. Only the fields and operators the screen offers.
CREATE OR REPLACE FUNCTION STU_PhanLop_DieuKien(Field varchar, Opera varchar, n int)
RETURNS text AS $$
BEGIN
    IF coalesce(Field, '') = '' OR coalesce(Opera, '') = '' THEN RETURN ''; END IF;
    IF lower(Field) NOT IN ('ho_ten', 'ma_sv', 'sbd', 'nganh_tuyen_sinh', 'ten_nganh', 'id_gioi_tinh', 'dang_ky_hoc', 'tong_diem')
       OR lower(Opera) NOT IN ('=', '<>', '>', '>=', '<', '<=', 'like') THEN
        RAISE EXCEPTION 'Không tìm được theo điều kiện: % %', Field, Opera;
    END IF;
    IF lower(Opera) = 'like' THEN
        RETURN format(' AND s.%I::text ILIKE ''%%'' || $%s || ''%%''', lower(Field), n);
    ELSIF lower(Field) IN ('nganh_tuyen_sinh', 'id_gioi_tinh', 'dang_ky_hoc', 'tong_diem') THEN
        RETURN format(' AND s.%I %s $%s::numeric', lower(Field), Opera, n);
    END IF;
    RETURN format(' AND s.%I %s $%s', lower(Field), Opera, n);
END $$ LANGUAGE plpgsql IMMUTABLE;

-- The admitted students of the year (all years: null) who are in no class yet, under the two
-- conditions, by given name; ID_lop and Ten_lop empty for the class each is dealt to.
CREATE OR REPLACE FUNCTION STU_PhanLop_DanhSach(Nam_nhap_hoc int, Field1 varchar, Opera1 varchar, Value1 varchar,
    Field2 varchar, Opera2 varchar, Value2 varchar)
RETURNS TABLE(Chon int, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, ID_gioi_tinh int, SBD varchar,
    Tong_diem numeric, Ten_he varchar, Nganh_tuyen_sinh int, Ten_nganh varchar, Dang_ky_hoc smallint,
    ID_lop int, Ten_lop varchar) AS $$
BEGIN
    RETURN QUERY EXECUTE
        'SELECT * FROM (SELECT 0 AS Chon, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, hs.ID_gioi_tinh, hs.SBD, hs.Tong_diem,
                h.Ten_he, hs.Nganh_tuyen_sinh, n.Ten_nganh, hs.Dang_ky_hoc, NULL::int AS ID_lop, NULL::varchar AS Ten_lop
            FROM STU_HoSoSinhVien hs
            LEFT JOIN STU_He h ON h.ID_he = hs.ID_he
            LEFT JOIN STU_Nganh_TN n ON n.ID_nganh_tn = hs.Nganh_tuyen_sinh
            WHERE ($1 IS NULL OR hs.Nam_nhap_hoc = $1)
              AND NOT EXISTS (SELECT 1 FROM STU_DanhSach ds WHERE ds.ID_sv = hs.ID_sv)) s WHERE true'
        || STU_PhanLop_DieuKien(Field1, Opera1, 2) || STU_PhanLop_DieuKien(Field2, Opera2, 3)
        || ' ORDER BY regexp_replace(s.Ho_ten, ''^.* '', ''''), s.Ho_ten'
        USING Nam_nhap_hoc, Value1, Value2;
END $$ LANGUAGE plpgsql;

-- Puts the student into the class.
CREATE OR REPLACE FUNCTION STU_DanhSach_Insert(ID_sv int, ID_lop int, Active smallint, Mat_khau varchar)
RETURNS void AS $$
    INSERT INTO STU_DanhSach (ID_sv, ID_lop, Active, Mat_khau) VALUES ($1, $2, $3, $4);
$$ LANGUAGE sql;

-- Deletes the student's record and places in class lists.
CREATE OR REPLACE FUNCTION STU_HoSoSinhVien_Delete(ID_sv int)
RETURNS void AS $$
    DELETE FROM STU_DanhSach WHERE STU_DanhSach.ID_sv = $1;
    DELETE FROM STU_HoSoSinhVien WHERE STU_HoSoSinhVien.ID_sv = $1;
$$ LANGUAGE sql;

-- A new class, studying (lorlaVia_Lop).
CREATE OR REPLACE FUNCTION STU_Lop_Insert(Ten_lop varchar, ID_he int, ID_khoa int, ID_chuyen_nganh int, Khoa_hoc int,
    Nien_khoa varchar)
RETURNS int AS $$
    INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, ID_chuyen_nganh, Khoa_hoc, Nien_khoa, Ra_truong)
    VALUES ($1, $2, $3, $4, $5, $6, 0) RETURNING ID_lop;
$$ LANGUAGE sql;

-- Records: ID cards (CCCD), student cards, military service, alumni, admission documents.

-- The given name: the last word of a full name (ordering students the Vietnamese way).
CREATE OR REPLACE FUNCTION getName(Ho_ten varchar)
RETURNS varchar AS $$
    SELECT regexp_replace(trim(coalesce($1, '')), '^.* ', '');
$$ LANGUAGE sql IMMUTABLE;

CREATE OR REPLACE FUNCTION STU_QuanLyCCCD_Insert(Ho_ten varchar, So_Cccd varchar, Ngay_sinh timestamp,
    Image_MatTruoc varchar, Image_MatSau varchar)
RETURNS int AS $$
    INSERT INTO STU_QuanLyCCCD (Ho_ten, So_Cccd, Ngay_sinh, Image_MatTruoc, Image_MatSau)
    VALUES ($1, $2, $3, $4, $5) RETURNING ID_cccd;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_QuanLyCCCD_Load(ID_cccd int)
RETURNS SETOF STU_QuanLyCCCD AS $$
    SELECT * FROM STU_QuanLyCCCD c WHERE c.ID_cccd = $1;
$$ LANGUAGE sql;

-- Changes what frmQuanLyCCCD shows of the card: name, number, birth date, pictures.
CREATE OR REPLACE FUNCTION STU_QuanLyCCCD_Update(ID_cccd int, Ho_ten varchar, So_Cccd varchar, Ngay_sinh timestamp,
    Image_MatTruoc varchar, Image_MatSau varchar)
RETURNS int AS $$
    WITH u AS (
        UPDATE STU_QuanLyCCCD c SET Ho_ten = $2, So_Cccd = $3, Ngay_sinh = $4, Image_MatTruoc = $5, Image_MatSau = $6
        WHERE c.ID_cccd = $1 RETURNING 1)
    SELECT count(*)::int FROM u;
$$ LANGUAGE sql;

-- The ID-card data of the students of the listed classes (or of the one student, Sinh_vien > 0).
CREATE OR REPLACE FUNCTION STU_CccdSv_Load(ID_lops varchar, Sinh_vien int)
RETURNS TABLE(Chon boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar,
    CMND varchar, Ngay_cap timestamp, Noi_cap varchar, ImageAnhCMND varchar, ImageAnhCMNDMatSau varchar) AS $$
    SELECT false, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop, hs.CMND, hs.Ngay_cap, hs.Noi_cap,
           hs.ImageAnhCMND, hs.ImageAnhCMNDMatSau
    FROM STU_DanhSach ds
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    WHERE ds.ID_lop = ANY (STU_ID_List($1)) AND ($2 <= 0 OR ds.ID_sv = $2)
    ORDER BY l.Ten_lop, getName(hs.Ho_ten), hs.Ho_ten;
$$ LANGUAGE sql;

-- Clears a student's ID-card number (Anh = 0) or its pictures (Anh = 1).
CREATE OR REPLACE FUNCTION STU_CccdSv_Delete(ID_sv int, Anh int)
RETURNS int AS $$
    WITH u AS (
        UPDATE STU_HoSoSinhVien hs
        SET CMND = CASE WHEN $2 = 0 THEN NULL ELSE hs.CMND END,
            Ngay_cap = CASE WHEN $2 = 0 THEN NULL ELSE hs.Ngay_cap END,
            Noi_cap = CASE WHEN $2 = 0 THEN NULL ELSE hs.Noi_cap END,
            ImageAnhCMND = CASE WHEN $2 = 1 THEN NULL ELSE hs.ImageAnhCMND END,
            ImageAnhCMNDMatSau = CASE WHEN $2 = 1 THEN NULL ELSE hs.ImageAnhCMNDMatSau END
        WHERE hs.ID_sv = $1 RETURNING 1)
    SELECT count(*)::int FROM u;
$$ LANGUAGE sql;

-- The students studying in the listed classes with their card: ID_the_sv 0 for none.
CREATE OR REPLACE FUNCTION STU_TheSinhVien_Load(ID_lops varchar)
RETURNS TABLE(ID_the_sv int, Xin_cap_lai boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp,
    Gioi_tinh varchar, Ten_lop varchar, Ngay_cap_the_sv timestamp) AS $$
    SELECT coalesce(t.ID_the_sv, 0), coalesce(t.Xin_cap_lai, 0) <> 0, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh,
           gt.Gioi_tinh, l.Ten_lop, t.Ngay_cap_the_sv
    FROM STU_DanhSach ds
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN STU_GioiTinh gt ON gt.ID_gioi_tinh = hs.ID_gioi_tinh
    LEFT JOIN STU_TheSinhVien t ON t.ID_sv = ds.ID_sv
    WHERE ds.ID_lop = ANY (STU_ID_List($1)) AND ds.Trang_thai = 0
    ORDER BY l.Ten_lop, getName(hs.Ho_ten), hs.Ho_ten;
$$ LANGUAGE sql;

-- Issues a card to the student (a new one, dated today, in place of one asked for again).
CREATE OR REPLACE FUNCTION STU_TheSinhVien_Insert(ID_sv int)
RETURNS int AS $$
    DELETE FROM STU_TheSinhVien t WHERE t.ID_sv = $1;
    INSERT INTO STU_TheSinhVien (ID_sv) VALUES ($1) RETURNING ID_the_sv;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_TheSinhVien_XinCapLai(ID_the_sv int)
RETURNS int AS $$
    WITH u AS (UPDATE STU_TheSinhVien t SET Xin_cap_lai = 1 WHERE t.ID_the_sv = $1 RETURNING 1)
    SELECT count(*)::int FROM u;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_TheSinhVien_Delete(ID_the_svs varchar)
RETURNS int AS $$
    WITH d AS (DELETE FROM STU_TheSinhVien t WHERE t.ID_the_sv = ANY (STU_ID_List($1)) RETURNING 1)
    SELECT count(*)::int FROM d;
$$ LANGUAGE sql;

-- The alumni: the students who graduated or whose class left school (Id_sv, ID_ds 0), then those
-- added by hand or imported (ID_ds, Id_sv 0).
CREATE OR REPLACE FUNCTION STU_DanhSachCuuSinhVien_Load()
RETURNS TABLE(Chon boolean, Ho_ten varchar, Ngay_sinh timestamp, Dienthoai_canhan varchar, Email varchar,
    Khoa_hoc varchar, Chuyen_nganh varchar, Co_quan_cong_tac varchar, Dia_chi_co_quan varchar,
    Chuc_vu_can_bo varchar, Ghi_chu varchar, Id_sv int, ID_ds int) AS $$
    SELECT * FROM (
        SELECT DISTINCT ON (hs.ID_sv) false, hs.Ho_ten, hs.Ngay_sinh, hs.DienThoai_CaNhan, hs.Email,
               l.Khoa_hoc::varchar, cn.Chuyen_nganh, hs.Co_quan_cong_tac, hs.Dia_chi_co_quan, hs.Chuc_vu_can_bo,
               ''::varchar, hs.ID_sv, 0
        FROM STU_DanhSach ds
        JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
        JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
        LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
        WHERE ds.Da_tot_nghiep <> 0 OR l.Ra_truong <> 0
        ORDER BY hs.ID_sv, l.Khoa_hoc DESC) sv
    UNION ALL
    SELECT false, c.Ho_ten, c.Ngay_sinh, c.SDT, c.Email, c.Khoa_hoc, c.Chuyen_nganh, c.Don_vi_cong_tac,
           c.Dia_chi_cong_tac, c.Chuc_vu_cong_tac, c.Ghi_chu, 0, c.ID_ds
    FROM STU_DanhSachCuuSinhVien c;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhSachCuuSinhVien_Save(ID_ds int, Ho_ten varchar, Ngay_sinh timestamp, SDT varchar,
    Email varchar, Khoa_hoc varchar, Chuyen_nganh varchar, Don_vi_cong_tac varchar, Dia_chi_cong_tac varchar,
    Chuc_vu_cong_tac varchar, Ghi_chu varchar)
RETURNS int AS $$
    -- ID_ds 0 adds an alumnus; another updates that one. Gives the number of rows written.
    WITH i AS (
        INSERT INTO STU_DanhSachCuuSinhVien (Ho_ten, Ngay_sinh, SDT, Email, Khoa_hoc, Chuyen_nganh, Don_vi_cong_tac,
            Dia_chi_cong_tac, Chuc_vu_cong_tac, Ghi_chu)
        SELECT $2, $3, $4, $5, $6, $7, $8, $9, $10, $11 WHERE $1 = 0 RETURNING 1),
    u AS (
        UPDATE STU_DanhSachCuuSinhVien c SET Ho_ten = $2, Ngay_sinh = $3, SDT = $4, Email = $5, Khoa_hoc = $6,
            Chuyen_nganh = $7, Don_vi_cong_tac = $8, Dia_chi_cong_tac = $9, Chuc_vu_cong_tac = $10, Ghi_chu = $11
        WHERE $1 <> 0 AND c.ID_ds = $1 RETURNING 1)
    SELECT ((SELECT count(*) FROM i) + (SELECT count(*) FROM u))::int;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhSachCuuSinhVien_Delete(ID_ds int)
RETURNS void AS $$
    DELETE FROM STU_DanhSachCuuSinhVien c WHERE c.ID_ds = $1;
$$ LANGUAGE sql;

-- The documents (Phai_nop as true/false).
CREATE OR REPLACE FUNCTION dmGiayTo_Load()
RETURNS TABLE(ID_giay_to int, Ma_giay_to varchar, Ten_giay_to varchar, Phai_nop boolean) AS $$
    SELECT g.ID_giay_to, g.Ma_giay_to, g.Ten_giay_to, g.Phai_nop <> 0 FROM dmGiayTo g ORDER BY g.Ten_giay_to;
$$ LANGUAGE sql;

-- ID_giay_to 0 adds a document; another updates that one; Xoa = 1 deletes it.
CREATE OR REPLACE FUNCTION dmGiayTo_Save(ID_giay_to int, Ma_giay_to varchar, Ten_giay_to varchar, Phai_nop int, Xoa int)
RETURNS void AS $$
    INSERT INTO dmGiayTo (Ma_giay_to, Ten_giay_to, Phai_nop) SELECT $2, $3, $4 WHERE $1 = 0;
    UPDATE dmGiayTo g SET Ma_giay_to = $2, Ten_giay_to = $3, Phai_nop = $4 WHERE $1 <> 0 AND $5 = 0 AND g.ID_giay_to = $1;
    DELETE FROM dmGiayTo g WHERE $5 = 1 AND g.ID_giay_to = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION dmGiayTo_NamHe_Load(Nam_nhap_hoc int, ID_he int, ID_doi_tuong_ts int)
RETURNS TABLE(ID_giay_to int) AS $$
    SELECT n.ID_giay_to FROM dmGiayTo_NamHe n
    WHERE n.Nam_nhap_hoc = $1 AND n.ID_he = $2 AND n.ID_doi_tuong_ts = $3 ORDER BY n.ID_giay_to;
$$ LANGUAGE sql;

-- Asks (Xoa = 0) or no longer asks (Xoa = 1) the document of the intake year, programme and group.
CREATE OR REPLACE FUNCTION dmGiayTo_NamHe_Save(ID_giay_to int, Nam_nhap_hoc int, ID_he int, ID_doi_tuong_ts int, Xoa int)
RETURNS void AS $$
    INSERT INTO dmGiayTo_NamHe (ID_giay_to, Nam_nhap_hoc, ID_he, ID_doi_tuong_ts) SELECT $1, $2, $3, $4 WHERE $5 = 0
    ON CONFLICT DO NOTHING;
    DELETE FROM dmGiayTo_NamHe n WHERE $5 = 1 AND n.ID_giay_to = $1 AND n.Nam_nhap_hoc = $2 AND n.ID_he = $3
        AND n.ID_doi_tuong_ts = $4;
$$ LANGUAGE sql;

-- Exams, courses and rooms.

-- The classes of the credit courses of a period (MonTinChi_Bussines), under the systems and
-- faculties that may register: all (Tat_ca = 1), or those of the department's subjects
-- (Loc_ID_bm) or open to the faculty (Loc_ID_khoa); only the courses listed in ID_mon_tcs unless empty.
CREATE OR REPLACE FUNCTION PLAN_MonTinChi_DanhSachLop(Ky_dang_ky int, Tat_ca int, Loc_ID_bm int, Loc_ID_khoa int, ID_mon_tcs varchar)
RETURNS TABLE(ID_he int, Ten_he varchar, ID_khoa int, Ten_khoa varchar, ID_mon_tc int, Ky_hieu_lop_tc varchar,
    ID_mon int, Ten_mon varchar, So_tin_chi int, ID_lop_tc int, Ten_lop_tc varchar, Ten_phong varchar) AS $$
    SELECT pv.ID_he, h.Ten_he, pv.ID_khoa, k.Ten_khoa, m.ID_mon_tc, m.Ky_hieu_lop_tc, m.ID_mon, mh.Ten_mon,
           m.So_tin_chi, l.ID_lop_tc, l.Ten_lop_tc, l.Ten_phong
    FROM PLAN_MonTinChi_TC m
    JOIN dmMonHoc mh ON mh.ID_mon = m.ID_mon
    JOIN PLAN_PhamViDangKy_TC pv ON pv.ID_mon_tc = m.ID_mon_tc
    JOIN PLAN_LopTinChi_TC l ON l.ID_mon_tc = m.ID_mon_tc
    LEFT JOIN STU_He h ON h.ID_he = pv.ID_he
    LEFT JOIN STU_Khoa k ON k.ID_khoa = pv.ID_khoa
    WHERE m.Ky_dang_ky = $1
      AND ($2 = 1 OR mh.ID_bm = $3 OR pv.ID_khoa = $4)
      AND (coalesce(trim($5), '') = '' OR m.ID_mon_tc = ANY (STU_ID_List($5)))
    ORDER BY pv.ID_he, pv.ID_khoa, m.Ky_hieu_lop_tc, l.ID_lop_tc;
$$ LANGUAGE sql;

-- Admissions: applications (TUYENSINH_BLL), the admission call list (GoiNhapHoc_New_Bussines),
-- registrations by trade (GoiNhapHoc_Bussines), enrolment receipts (BienLaiThu_Bussines).

-- Saves an application: a new one (ID_sv 0) is added and its code taken for its year; else the
-- application is updated, all but its specialization, exam language and total (which the
-- registration form doesn't hold). Gives the application's ID_sv.
CREATE OR REPLACE FUNCTION STU_HoSoSinhVienTemp_Luu(ID_sv int, Ma_ho_so varchar, Ho_ten varchar, Ngay_sinh timestamp,
    Nam_sinh int, ID_gioi_tinh int, ID_quoc_tich int, ID_dan_toc int, ID_tinh_ns int, ID_tinh_tt int, ID_huyen_tt int,
    Xa_phuong_tt varchar, Thon_xom varchar, So_nha varchar, Dia_chi_tt varchar, CMND varchar, Noi_cap varchar,
    Ngay_cap timestamp, Dienthoai_canhan varchar, Email varchar, Ho_ten_cha varchar, Dia_chi_bao_tin varchar,
    Dienthoai_canhan_cha varchar, Dien_thoai_NR varchar, ID_he int, Khoa int, Nganh_tuyen_sinh int, ID_chuyen_nganh int,
    Ngoai_ngu_ts varchar, Tong_diem numeric, Nam_nhap_hoc int, Nguon_du_lieu int, UserName_tiep_nhan varchar,
    UserID_tiep_nhan int, Ngay_dang_ky timestamp, Ghi_chu varchar, Da_nhap_truong smallint, Dang_ky_hoc smallint,
    So_bang varchar, ID_nganh_tn int, ID_truong_tn int, ID_khu_vuc_tn int, ID_loai_bang int, Trinh_do_TN int,
    ID_doi_tuong_ts int, Tot_nghiep_nn smallint, ID_he_tn int, Buoi_hoc varchar, Chuc_vu varchar,
    Hinh_thuc_nop_tien varchar, So_tien int)
RETURNS int AS $$
#variable_conflict use_variable
DECLARE id int := ID_sv;
BEGIN
    IF coalesce(id, 0) > 0 THEN
        UPDATE STU_HoSoSinhVienTemp t SET Ma_ho_so = Ma_ho_so, Ho_ten = Ho_ten, Ngay_sinh = Ngay_sinh, Nam_sinh = Nam_sinh,
            ID_gioi_tinh = ID_gioi_tinh, ID_quoc_tich = ID_quoc_tich, ID_dan_toc = ID_dan_toc, ID_tinh_ns = ID_tinh_ns,
            ID_tinh_tt = ID_tinh_tt, ID_huyen_tt = ID_huyen_tt, Xa_phuong_tt = Xa_phuong_tt, Thon_xom = Thon_xom,
            So_nha = So_nha, Dia_chi_tt = Dia_chi_tt, CMND = CMND, Noi_cap = Noi_cap, Ngay_cap = Ngay_cap,
            Dienthoai_canhan = Dienthoai_canhan, Email = Email, Ho_ten_cha = Ho_ten_cha, Dia_chi_bao_tin = Dia_chi_bao_tin,
            Dienthoai_canhan_cha = Dienthoai_canhan_cha, Dien_thoai_NR = Dien_thoai_NR, ID_he = ID_he, Khoa = Khoa,
            Nganh_tuyen_sinh = Nganh_tuyen_sinh, Nam_nhap_hoc = Nam_nhap_hoc, Nguon_du_lieu = Nguon_du_lieu,
            UserName_tiep_nhan = UserName_tiep_nhan, UserID_tiep_nhan = UserID_tiep_nhan, Ngay_dang_ky = Ngay_dang_ky,
            Ghi_chu = Ghi_chu, Da_nhap_truong = Da_nhap_truong, Dang_ky_hoc = Dang_ky_hoc, So_bang = So_bang,
            ID_nganh_tn = ID_nganh_tn, ID_truong_tn = ID_truong_tn, ID_khu_vuc_tn = ID_khu_vuc_tn,
            ID_loai_bang = ID_loai_bang, Trinh_do_TN = Trinh_do_TN, ID_doi_tuong_ts = ID_doi_tuong_ts,
            Tot_nghiep_nn = Tot_nghiep_nn, ID_he_tn = ID_he_tn, Buoi_hoc = Buoi_hoc, Chuc_vu = Chuc_vu,
            Hinh_thuc_nop_tien = Hinh_thuc_nop_tien, So_tien = So_tien
        WHERE t.ID_sv = id;
    ELSE
        INSERT INTO STU_HoSoSinhVienTemp (Ma_ho_so, Ho_ten, Ngay_sinh, Nam_sinh, ID_gioi_tinh, ID_quoc_tich, ID_dan_toc,
            ID_tinh_ns, ID_tinh_tt, ID_huyen_tt, Xa_phuong_tt, Thon_xom, So_nha, Dia_chi_tt, CMND, Noi_cap, Ngay_cap,
            Dienthoai_canhan, Email, Ho_ten_cha, Dia_chi_bao_tin, Dienthoai_canhan_cha, Dien_thoai_NR, ID_he, Khoa,
            Nganh_tuyen_sinh, ID_chuyen_nganh, Ngoai_ngu_ts, Tong_diem, Nam_nhap_hoc, Nguon_du_lieu, UserName_tiep_nhan,
            UserID_tiep_nhan, Ngay_dang_ky, Ghi_chu, Da_nhap_truong, Dang_ky_hoc, So_bang, ID_nganh_tn, ID_truong_tn,
            ID_khu_vuc_tn, ID_loai_bang, Trinh_do_TN, ID_doi_tuong_ts, Tot_nghiep_nn, ID_he_tn, Buoi_hoc, Chuc_vu,
            Hinh_thuc_nop_tien, So_tien)
        VALUES (Ma_ho_so, Ho_ten, Ngay_sinh, Nam_sinh, ID_gioi_tinh, ID_quoc_tich, ID_dan_toc, ID_tinh_ns, ID_tinh_tt,
            ID_huyen_tt, Xa_phuong_tt, Thon_xom, So_nha, Dia_chi_tt, CMND, Noi_cap, Ngay_cap, Dienthoai_canhan, Email,
            Ho_ten_cha, Dia_chi_bao_tin, Dienthoai_canhan_cha, Dien_thoai_NR, ID_he, Khoa, Nganh_tuyen_sinh, ID_chuyen_nganh,
            Ngoai_ngu_ts, Tong_diem, Nam_nhap_hoc, Nguon_du_lieu, UserName_tiep_nhan, UserID_tiep_nhan, Ngay_dang_ky,
            Ghi_chu, Da_nhap_truong, Dang_ky_hoc, So_bang, ID_nganh_tn, ID_truong_tn, ID_khu_vuc_tn, ID_loai_bang,
            Trinh_do_TN, ID_doi_tuong_ts, Tot_nghiep_nn, ID_he_tn, Buoi_hoc, Chuc_vu, Hinh_thuc_nop_tien, So_tien)
        RETURNING STU_HoSoSinhVienTemp.ID_sv INTO id;
        INSERT INTO STU_MaHoSo (Ma_ho_so, Nam_nhap_hoc) VALUES (Ma_ho_so, Nam_nhap_hoc) ON CONFLICT DO NOTHING;
    END IF;
    RETURN id;
END
$$ LANGUAGE plpgsql;

-- One application, all its columns.
CREATE OR REPLACE FUNCTION STU_HoSoSinhVienTemp_Load(ID_sv int)
RETURNS SETOF STU_HoSoSinhVienTemp AS $$
    SELECT * FROM STU_HoSoSinhVienTemp t WHERE t.ID_sv = $1;
$$ LANGUAGE sql;

-- 1 when the code is free in that year, else 0.
CREATE OR REPLACE FUNCTION STU_MaHoSo_Check(Ma_ho_so varchar, Nam_nhap_hoc int)
RETURNS int AS $$
    SELECT CASE WHEN EXISTS (SELECT 1 FROM STU_MaHoSo m WHERE m.Ma_ho_so = $1 AND m.Nam_nhap_hoc = $2) THEN 0 ELSE 1 END;
$$ LANGUAGE sql;

-- The highest number among the codes taken in that year (Ma_HS; NULL when none). The code is
-- "00" and a counter for the whole year, so the trade asked about does not narrow it.
CREATE OR REPLACE FUNCTION STU_MaHoSo_Max(Nam_nhap_hoc int, ID_nganh varchar)
RETURNS TABLE(Ma_HS int) AS $$
    SELECT max(nullif(regexp_replace(m.Ma_ho_so, '[^0-9]', '', 'g'), '')::int) FROM STU_MaHoSo m WHERE m.Nam_nhap_hoc = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_HoSoSinhVienTemp_Delete(ID_sv int)
RETURNS void AS $$
    DELETE FROM STU_HoSoSinhVienTemp t WHERE t.ID_sv = $1;
$$ LANGUAGE sql;

-- Gives the code back in each year where no application holds it any more.
CREATE OR REPLACE FUNCTION STU_MaHoSo_Delete(Ma_ho_so varchar)
RETURNS void AS $$
    DELETE FROM STU_MaHoSo m WHERE m.Ma_ho_so = $1
       AND NOT EXISTS (SELECT 1 FROM STU_HoSoSinhVienTemp t WHERE t.Ma_ho_so = m.Ma_ho_so AND t.Nam_nhap_hoc = m.Nam_nhap_hoc);
$$ LANGUAGE sql;

-- The applications of a year of intake with the names of what their IDs point at (Ten_truong,
-- Ten_he, Ten_nganh: where the applicant graduated).
CREATE OR REPLACE FUNCTION STU_HoSoTuyenSinh_DanhSach(Nam_nhap_hoc int)
RETURNS TABLE(ID_sv int, Ma_ho_so varchar, Ho_ten varchar, Ngay_sinh timestamp, Gioi_tinh varchar, Dia_chi_tt varchar,
    Noi_sinh varchar, Ma_kv varchar, Tong_diem numeric, ID_chuyen_nganh int, Chuyen_nganh varchar, Ten_khoa varchar,
    Ten_dt varchar, Dan_toc varchar, Ten_truong varchar, Ten_he varchar, Ten_nganh varchar, Ngoai_ngu_ts varchar,
    Ngoai_ngu varchar, Ghi_chu varchar) AS $$
    SELECT t.ID_sv, t.Ma_ho_so, t.Ho_ten, t.Ngay_sinh, gt.Gioi_tinh, t.Dia_chi_tt, ns.Ten_tinh, kv.Ma_kv, t.Tong_diem,
           t.ID_chuyen_nganh, cn.Chuyen_nganh, k.Ten_khoa, dt.Ten_dt, d.Dan_toc, tr.Ten_truong, h.Ten_he, n.Ten_nganh,
           t.Ngoai_ngu_ts, t.Ngoai_ngu_ts, t.Ghi_chu
    FROM STU_HoSoSinhVienTemp t
    LEFT JOIN STU_GioiTinh gt ON gt.ID_gioi_tinh = t.ID_gioi_tinh
    LEFT JOIN STU_Tinh ns ON ns.ID_tinh = t.ID_tinh_ns
    LEFT JOIN STU_khuvuc kv ON kv.ID_kv = t.ID_khu_vuc_tn
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = t.ID_chuyen_nganh
    LEFT JOIN STU_Khoa k ON k.ID_khoa = t.Khoa
    LEFT JOIN STU_DoiTuong dt ON dt.ID_dt = t.ID_doi_tuong_ts
    LEFT JOIN STU_DanToc d ON d.ID_dan_toc = t.ID_dan_toc
    LEFT JOIN STU_TruongDH tr ON tr.ID_truong = t.ID_truong_tn
    LEFT JOIN STU_he_TN h ON h.ID_he_tn = t.ID_he_tn
    LEFT JOIN STU_Nganh_TN n ON n.ID_nganh_tn = t.ID_nganh_tn
    WHERE t.Nam_nhap_hoc = $1
    ORDER BY t.Ma_ho_so;
$$ LANGUAGE sql;

-- The applicants of a year of intake called to enrol (frmGoiNhapHoc_New), Nganh_tuyen_sinh by
-- the trade's name.
CREATE OR REPLACE FUNCTION STU_GoiNhapHoc_DanhSach(Nam_nhap_hoc int)
RETURNS TABLE(Chon boolean, Ma_ho_so varchar, Ho_ten varchar, Id_gioi_tinh int, Gioi_tinh varchar, Ngay_sinh timestamp,
    Id_tinh int, Ten_tinh varchar, ID_he int, Ten_he varchar, Nganh_tuyen_sinh varchar, Dienthoai_canhan varchar,
    Tong_diem numeric, Ten_dt varchar, Nam_nhap_hoc int, So_tien int, Da_nhap_truong boolean, UserName_tiep_nhan varchar) AS $$
    SELECT false, t.Ma_ho_so, t.Ho_ten, t.ID_gioi_tinh, gt.Gioi_tinh, t.Ngay_sinh, t.ID_tinh_tt, tt.Ten_tinh, t.ID_he, h.Ten_he,
           n.Ten_nganh, t.Dienthoai_canhan, t.Tong_diem, dt.Ten_dt, t.Nam_nhap_hoc, t.So_tien, t.Da_nhap_truong <> 0,
           t.UserName_tiep_nhan
    FROM STU_HoSoSinhVienTemp t
    LEFT JOIN STU_GioiTinh gt ON gt.ID_gioi_tinh = t.ID_gioi_tinh
    LEFT JOIN STU_Tinh tt ON tt.ID_tinh = t.ID_tinh_tt
    LEFT JOIN STU_He h ON h.ID_he = t.ID_he
    LEFT JOIN STU_Nganh_TN n ON n.ID_nganh_tn = t.Nganh_tuyen_sinh
    LEFT JOIN STU_DoiTuong dt ON dt.ID_dt = t.ID_doi_tuong_ts
    WHERE t.Nam_nhap_hoc = $1
    ORDER BY t.Ma_ho_so;
$$ LANGUAGE sql;

-- By trade: the applications of a year of intake registered between the two dates (open ends
-- when NULL, bounds excluded) and how many of them have enrolled.
CREATE OR REPLACE FUNCTION STU_TK_SinhVienDangKy_TheoNganh(Nam_nhap_hoc int, Tu_ngay timestamp, Den_ngay timestamp)
RETURNS TABLE(Ten_nganh varchar, So_dang_ky bigint, So_nhap_hoc bigint) AS $$
    SELECT coalesce(n.Ten_nganh, ''), count(*), count(*) FILTER (WHERE t.Da_nhap_truong <> 0)
    FROM STU_HoSoSinhVienTemp t
    LEFT JOIN STU_Nganh_TN n ON n.ID_nganh_tn = t.Nganh_tuyen_sinh
    WHERE t.Nam_nhap_hoc = $1 AND ($2 IS NULL OR t.Ngay_dang_ky > $2) AND ($3 IS NULL OR t.Ngay_dang_ky < $3)
    GROUP BY n.Ten_nganh ORDER BY 1;
$$ LANGUAGE sql;

-- The lines of one fee on the receipts of a term (uncancelled receipts), with the student and
-- the major of the student's class.
CREATE OR REPLACE FUNCTION ACC_BienLaiThu_TongHop_KhoanThu(Hoc_ky int, Nam_hoc varchar, ID_thu_chi int)
RETURNS TABLE(Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_nganh varchar, Ten_thu_chi varchar, So_phieu varchar,
    So_tien int, Ngay_thu timestamp, Nguoi_thu varchar) AS $$
    SELECT hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh,
           (SELECT n.Ten_nganh FROM STU_DanhSach ds JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
              JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh JOIN STU_Nganh n ON n.ID_nganh = cn.ID_nganh
            WHERE ds.ID_sv = hs.ID_sv ORDER BY l.Khoa_hoc DESC LIMIT 1),
           lt.Ten_thu_chi, b.So_phieu, c.So_tien_thu, b.Ngay_thu, b.Nguoi_thu
    FROM ACC_BienLaiThu b
    JOIN ACC_BienLaiThuChiTiet c ON c.ID_bien_lai = b.ID_bien_lai
    JOIN ACC_LoaiThuChi lt ON lt.ID_thu_chi = c.ID_thu_chi
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = b.ID_sv
    WHERE b.Hoc_ky = $1 AND b.Nam_hoc = $2 AND c.ID_thu_chi = $3 AND b.Huy_phieu = 0
    ORDER BY b.Ngay_thu, b.So_phieu;
$$ LANGUAGE sql;

-- The receipts of a term, cancelled ones too, each with its student (Tong_tien_thu is left for
-- the caller to fill).
CREATE OR REPLACE FUNCTION ACC_BienLaiThu_DanhSachSV(Hoc_ky int, Nam_hoc varchar)
RETURNS TABLE(ID_bien_lai int, So_phieu varchar, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_thu timestamp,
    Nguoi_thu varchar, Huy_phieu smallint, Tong_tien_thu int) AS $$
    SELECT b.ID_bien_lai, b.So_phieu, b.ID_sv, hs.Ma_sv, hs.Ho_ten, b.Ngay_thu, b.Nguoi_thu, b.Huy_phieu, NULL::int
    FROM ACC_BienLaiThu b JOIN STU_HoSoSinhVien hs ON hs.ID_sv = b.ID_sv
    WHERE b.Hoc_ky = $1 AND b.Nam_hoc = $2
    ORDER BY b.Ngay_thu, b.So_phieu;
$$ LANGUAGE sql;

-- The fees that appear on the receipts of a term.
CREATE OR REPLACE FUNCTION ACC_BienLaiThu_DanhSach_KhoanThu(Hoc_ky int, Nam_hoc varchar)
RETURNS TABLE(ID_thu_chi int, Ten_thu_chi varchar) AS $$
    SELECT DISTINCT lt.ID_thu_chi, lt.Ten_thu_chi
    FROM ACC_BienLaiThu b JOIN ACC_BienLaiThuChiTiet c ON c.ID_bien_lai = b.ID_bien_lai
    JOIN ACC_LoaiThuChi lt ON lt.ID_thu_chi = c.ID_thu_chi
    WHERE b.Hoc_ky = $1 AND b.Nam_hoc = $2
    ORDER BY lt.ID_thu_chi;
$$ LANGUAGE sql;

-- Every fee line of the receipts of a term.
CREATE OR REPLACE FUNCTION ACC_BienLaiThu_DanhSach_KhoanThuTheoSV(Hoc_ky int, Nam_hoc varchar)
RETURNS TABLE(ID_sv int, ID_bien_lai int, ID_thu_chi int, So_tien_thu int) AS $$
    SELECT b.ID_sv, b.ID_bien_lai, c.ID_thu_chi, c.So_tien_thu
    FROM ACC_BienLaiThu b JOIN ACC_BienLaiThuChiTiet c ON c.ID_bien_lai = b.ID_bien_lai
    WHERE b.Hoc_ky = $1 AND b.Nam_hoc = $2;
$$ LANGUAGE sql;

-- Scholarships, fee exemptions, allowances, fee debts and fee types.

-- A scholarship decision: added (gives its ID) or changed.
CREATE OR REPLACE FUNCTION HB_DanhSachQuyetDinh_Insert(So_qd varchar, Hoc_ky int, Nam_hoc varchar, Ngay_qd timestamp, Ghi_chu varchar, File_dinh_kem varchar)
RETURNS int AS $$
    INSERT INTO HB_DanhSachQuyetDinh (So_qd, Hoc_ky, Nam_hoc, Ngay_qd, Ghi_chu, File_dinh_kem)
    VALUES ($1, $2, $3, $4, $5, $6) RETURNING ID_qd_hb;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION HB_DanhSachQuyetDinh_Update(ID_qd_hb int, So_qd varchar, Hoc_ky int, Nam_hoc varchar, Ngay_qd timestamp, Ghi_chu varchar, File_dinh_kem varchar)
RETURNS void AS $$
    UPDATE HB_DanhSachQuyetDinh q SET So_qd = $2, Hoc_ky = $3, Nam_hoc = $4, Ngay_qd = $5, Ghi_chu = $6, File_dinh_kem = $7
    WHERE q.ID_qd_hb = $1;
$$ LANGUAGE sql;

-- A student of a decision (ESSDanhSachHocBong); false when the student is in it already.
CREATE OR REPLACE FUNCTION HB_DanhSachQuyetDinhChiTiet_Insert(ID_qd_hb int, ID_phan_bo int, ID_sv int, ID_xep_loai_hb int,
    ID_xep_loai_ht int, ID_xep_loai_rl int, HB_HT numeric, HB_CS numeric, TBCRL float8, TBCHT float8, TBCHT10 float8,
    Diem_thuong float8, TBCHT_HB float8, TBCHT10_HB float8, So_tc_hoc_tap int, So_tc_tich_luy int, So_tc_hoc_lai int,
    So_tc_thi_lai int, Khong_dat_mon_chung_chi smallint, Dat_tien_do smallint, Dat_hb int)
RETURNS boolean AS $$
    WITH i AS (
        INSERT INTO HB_DanhSachQuyetDinhChiTiet (ID_qd_hb, ID_phan_bo, ID_sv, ID_xep_loai_hb, ID_xep_loai_ht, ID_xep_loai_rl,
            HB_HT, HB_CS, TBCRL, TBCHT, TBCHT10, Diem_thuong, TBCHT_HB, TBCHT10_HB, So_tc_hoc_tap, So_tc_tich_luy,
            So_tc_hoc_lai, So_tc_thi_lai, Khong_dat_mon_chung_chi, Dat_tien_do, Dat_hb)
        VALUES ($1, $2, $3, $4, $5, $6, $7, $8, $9, $10, $11, $12, $13, $14, $15, $16, $17, $18, $19, $20, $21)
        ON CONFLICT DO NOTHING RETURNING 1)
    SELECT EXISTS (SELECT 1 FROM i);
$$ LANGUAGE sql;

-- The given students studying as new rows of a decision, with the allocation and the
-- classification (its amount as HB_HT), and the credit-weighted average and credits of the
-- scores imported for the allocation's term.
CREATE OR REPLACE FUNCTION HB_SinhVien_HocBong_Load(ID_svs varchar, ID_phan_bo int, ID_xep_loai_hb int)
RETURNS TABLE(Chon boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar,
    TBCHT numeric, TBCHT10 numeric, TBCRL numeric, So_tc_tich_luy int, So_tc_hoc_tap int, So_tc_hoc_lai int,
    So_tc_thi_lai int, HB_HT numeric, ID_phan_bo int, ID_xep_loai_hb int, HB_CS numeric, ID_xep_loai_ht int,
    ID_xep_loai_rl int, Diem_thuong numeric, TBCHT_HB numeric, TBCHT10_HB numeric, Khong_dat_mon_chung_chi boolean,
    Dat_tien_do boolean, Dat_hb int) AS $$
    SELECT false, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop,
           NULL::numeric, round((sum(d.Diem * d.So_hoc_trinh) / nullif(sum(d.So_hoc_trinh), 0))::numeric, 2), NULL::numeric,
           NULL::int, sum(d.So_hoc_trinh)::int, NULL::int, NULL::int, (SELECT p.So_tien FROM HB_PhanLoaiHocBong p WHERE p.ID_xep_loai_hb = $3),
           $2, $3, NULL::numeric, NULL::int, NULL::int, NULL::numeric, NULL::numeric, NULL::numeric, NULL::boolean, NULL::boolean, NULL::int
    FROM STU_HoSoSinhVien hs
    JOIN STU_DanhSach ds ON ds.ID_sv = hs.ID_sv AND ds.Trang_thai = 0
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN (STU_QuyHocBongPhanBo pb JOIN dmQuyHocBong q ON q.ID_hb = pb.ID_hb) ON pb.ID_phan_bo = $2
    LEFT JOIN STU_HocBong_Diem d ON d.ID_sv = hs.ID_sv AND d.Hoc_ky = q.Hoc_ky AND d.Nam_hoc = q.Nam_hoc
    WHERE hs.ID_sv = ANY (STU_ID_List($1))
    GROUP BY hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop
    ORDER BY l.Ten_lop, hs.Ma_sv;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION HB_PhanBo_Load()
RETURNS TABLE(ID_phan_bo int, Ten text) AS $$
    SELECT pb.ID_phan_bo, lq.Loai_quy || ' HK' || q.Hoc_ky || ' ' || q.Nam_hoc || ': ' || coalesce(pb.Ten_phan_bo, '')
    FROM STU_QuyHocBongPhanBo pb JOIN dmQuyHocBong q ON q.ID_hb = pb.ID_hb JOIN dmLoaiQuyHocBong lq ON lq.ID_quy = q.ID_quy
    ORDER BY q.Nam_hoc DESC, q.Hoc_ky DESC, pb.ID_phan_bo;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION HB_XepLoai_Load()
RETURNS TABLE(ID_xep_loai_hb int, Ten text) AS $$
    SELECT p.ID_xep_loai_hb, p.Ten_xep_loai || ' (' || lq.Loai_quy || ' HK' || p.Hoc_ky || ' ' || p.Nam_hoc || ')'
    FROM HB_PhanLoaiHocBong p JOIN dmLoaiQuyHocBong lq ON lq.ID_quy = p.ID_quy
    ORDER BY p.Nam_hoc DESC, p.Hoc_ky DESC, p.ID_xep_loai_hb;
$$ LANGUAGE sql;

-- A subject score for the scholarships (replacing the student's score of that subject and term).
CREATE OR REPLACE FUNCTION STU_HocBong_Import_Diem(ID_sv int, Hoc_ky int, Nam_hoc varchar, Ten_mon varchar, Diem float8, So_hoc_trinh int)
RETURNS void AS $$
    INSERT INTO STU_HocBong_Diem (ID_sv, Hoc_ky, Nam_hoc, Ten_mon, Diem, So_hoc_trinh) VALUES ($1, $2, $3, $4, $5, $6)
    ON CONFLICT (ID_sv, Hoc_ky, Nam_hoc, Ten_mon) DO UPDATE SET Diem = excluded.Diem, So_hoc_trinh = excluded.So_hoc_trinh;
$$ LANGUAGE sql;

-- The allowance categories of the students of the listed classes who have one.
CREATE OR REPLACE FUNCTION STU_DoiTuongTroCap_Load(ID_lops varchar)
RETURNS TABLE(ID_sv int, ID_doi_tuong_TC int, Ten_dt_hb varchar) AS $$
    SELECT DISTINCT hs.ID_sv, hs.ID_doi_tuong_TC, d.Ten_dt_hb
    FROM STU_HoSoSinhVien hs
    JOIN STU_DanhSach ds ON ds.ID_sv = hs.ID_sv
    JOIN dmDoiTuongHocBong d ON d.ID_dt_hb = hs.ID_doi_tuong_TC
    WHERE ds.ID_lop = ANY (STU_ID_List($1));
$$ LANGUAGE sql;

-- A student's allowance category (-1 or less clears it) and exemption category (0: none).
CREATE OR REPLACE FUNCTION STU_HoSo_DoiTuongTroCap_Update(ID_sv int, ID_doi_tuong_TC int)
RETURNS void AS $$
    UPDATE STU_HoSoSinhVien hs SET ID_doi_tuong_TC = CASE WHEN $2 > 0 THEN $2 END WHERE hs.ID_sv = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_HoSo_DoiTuongMienGiam_Update(ID_sv int, ID_doi_tuong_mien_giam int)
RETURNS void AS $$
    UPDATE STU_HoSoSinhVien hs SET ID_doi_tuong_mien_giam = $2 WHERE hs.ID_sv = $1;
$$ LANGUAGE sql;

-- The ID of the student with that code.
CREATE OR REPLACE FUNCTION STU_HoSoSinhVien_ID(Ma_sv varchar)
RETURNS SETOF int AS $$
    SELECT hs.ID_sv FROM STU_HoSoSinhVien hs WHERE hs.Ma_sv = $1;
$$ LANGUAGE sql;

-- Tuition-exemption decisions (the ID given to the insert is not used; an update without a file
-- keeps the one stored) and their students.
CREATE OR REPLACE FUNCTION STU_QuyetDinhMienGiam_Insert(ID_qd int, So_qd varchar, Ngay_qd timestamp, Hoc_ky int, Nam_hoc varchar, File_dinh_kem varchar)
RETURNS int AS $$
    INSERT INTO STU_QuyetDinhMienGiam (So_qd, Ngay_qd, Hoc_ky, Nam_hoc, File_dinh_kem) VALUES ($2, $3, $4, $5, $6) RETURNING ID_qd;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_QuyetDinhMienGiam_Update(ID_qd int, So_qd varchar, Ngay_qd timestamp, Hoc_ky int, Nam_hoc varchar, File_dinh_kem varchar)
RETURNS void AS $$
    UPDATE STU_QuyetDinhMienGiam q SET So_qd = $2, Ngay_qd = $3, Hoc_ky = $4, Nam_hoc = $5, File_dinh_kem = coalesce(nullif($6, ''), q.File_dinh_kem) WHERE q.ID_qd = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhSachMienGiamHocPhi_Delete(ID_qd int)
RETURNS void AS $$
    DELETE FROM STU_DanhSachMienGiamHocPhi d WHERE d.ID_qd = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhSachMienGiamHocPhi_Insert(ID_qd int, ID_sv int, ID_lop int, ID_doi_tuong_TS int, Hoc_ky int, Nam_hoc varchar, So_tien numeric, Phan_tram numeric)
RETURNS void AS $$
    INSERT INTO STU_DanhSachMienGiamHocPhi (ID_qd, ID_sv, ID_lop, ID_doi_tuong_TS, Hoc_ky, Nam_hoc, So_tien, Phan_tram)
    VALUES ($1, $2, $3, $4, $5, $6, $7, $8);
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_DanhSachMienGiamHocPhi_Check(ID_sv int, Hoc_ky int, Nam_hoc varchar)
RETURNS int AS $$
    SELECT count(*)::int FROM STU_DanhSachMienGiamHocPhi d WHERE d.ID_sv = $1 AND d.Hoc_ky = $2 AND d.Nam_hoc = $3;
$$ LANGUAGE sql;

-- The decision's students, in the columns of the decision screen's list (Phan_tram, So_tien,
-- ID_dt as text, as that screen adds them), then the decision.
CREATE OR REPLACE FUNCTION STU_DanhSachMienGiamHocPhi_Load(ID_qd int)
RETURNS TABLE(Chon boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar, ID_lop int,
    Phan_tram text, So_tien text, ID_dt text, Hoc_ky int, Nam_hoc varchar, So_qd varchar, Ngay_qd timestamp) AS $$
    SELECT false, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop, d.ID_lop, d.Phan_tram::text, d.So_tien::text,
           d.ID_doi_tuong_TS::text, q.Hoc_ky, q.Nam_hoc, q.So_qd, q.Ngay_qd
    FROM STU_DanhSachMienGiamHocPhi d
    JOIN STU_QuyetDinhMienGiam q ON q.ID_qd = d.ID_qd
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = d.ID_sv
    LEFT JOIN STU_Lop l ON l.ID_lop = d.ID_lop
    WHERE d.ID_qd = $1
    ORDER BY d.ID;
$$ LANGUAGE sql;

-- The given students studying, as new rows of that list.
CREATE OR REPLACE FUNCTION STU_MienGiam_SinhVien_Load(ID_svs varchar)
RETURNS TABLE(Chon boolean, ID_sv int, Ma_sv varchar, Ho_ten varchar, Ngay_sinh timestamp, Ten_lop varchar, ID_lop int,
    Phan_tram text, So_tien text, ID_dt text) AS $$
    SELECT false, hs.ID_sv, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh, l.Ten_lop, l.ID_lop, NULL::text, NULL::text, NULL::text
    FROM STU_HoSoSinhVien hs
    JOIN STU_DanhSach ds ON ds.ID_sv = hs.ID_sv AND ds.Trang_thai = 0
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    WHERE hs.ID_sv = ANY (STU_ID_List($1))
    ORDER BY l.Ten_lop, hs.Ma_sv;
$$ LANGUAGE sql;

-- Hands finance the exemption categories of the students studying for the term, replacing what
-- it had for it; gives how many.
CREATE OR REPLACE FUNCTION TC_MienGiamHocPhi_DongBo(Hoc_ky int, Nam_hoc varchar)
RETURNS int AS $$
    DELETE FROM TC_MienGiamHocPhi t WHERE t.Hoc_ky = $1 AND t.Nam_hoc = $2;
    WITH i AS (
        INSERT INTO TC_MienGiamHocPhi (ID_sv, Hoc_ky, Nam_hoc, ID_doi_tuong_mien_giam)
        SELECT hs.ID_sv, $1, $2, hs.ID_doi_tuong_mien_giam FROM STU_HoSoSinhVien hs
        WHERE hs.ID_doi_tuong_mien_giam <> 0 AND EXISTS (SELECT 1 FROM STU_DanhSach ds WHERE ds.ID_sv = hs.ID_sv AND ds.Trang_thai = 0)
        RETURNING 1)
    SELECT count(*)::int FROM i;
$$ LANGUAGE sql;

-- Fee and payment items (the ID given to the insert is not used; the insert gives the new one).
CREATE OR REPLACE FUNCTION ACC_LoaiThuChi_Load()
RETURNS TABLE(Chon boolean, ID_thu_chi int, Ten_thu_chi varchar, So_tien int, Nam_hoc varchar, Chuyen_nganh varchar,
    Ten_he varchar, ID_he int, Hoc_phi smallint, Theo_nien_khoa smallint, Thu_bat_buoc smallint, Thu_chi smallint) AS $$
    SELECT false, t.ID_thu_chi, t.Ten_thu_chi, t.So_tien, t.Nam_hoc, cn.Chuyen_nganh, h.Ten_he, t.ID_he,
           t.Hoc_phi, t.Theo_nien_khoa, t.Thu_bat_buoc, t.Thu_chi
    FROM ACC_LoaiThuChi t
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = t.ID_chuyen_nganh
    LEFT JOIN STU_He h ON h.ID_he = t.ID_he
    ORDER BY t.ID_thu_chi;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION ACC_LoaiThuChi_Insert(ID_thu_chi int, Ten_thu_chi varchar, So_tien int, Hoc_phi smallint,
    Theo_nien_khoa smallint, Thu_bat_buoc smallint, Thu_chi smallint)
RETURNS int AS $$
    INSERT INTO ACC_LoaiThuChi (Ten_thu_chi, So_tien, Hoc_phi, Theo_nien_khoa, Thu_bat_buoc, Thu_chi)
    VALUES ($2, $3, $4, $5, $6, $7) RETURNING ID_thu_chi;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION ACC_LoaiThuChi_Update(ID_thu_chi int, Ten_thu_chi varchar, So_tien int, Hoc_phi smallint,
    Theo_nien_khoa smallint, Thu_bat_buoc smallint, Thu_chi smallint)
RETURNS void AS $$
    UPDATE ACC_LoaiThuChi t SET Ten_thu_chi = $2, So_tien = $3, Hoc_phi = $4, Theo_nien_khoa = $5, Thu_bat_buoc = $6, Thu_chi = $7
    WHERE t.ID_thu_chi = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION ACC_LoaiThuChi_Delete(ID_thu_chi int)
RETURNS void AS $$
    DELETE FROM ACC_LoaiThuChi t WHERE t.ID_thu_chi = $1;
$$ LANGUAGE sql;

-- Statistics: head counts, student movement, rewards, discipline and conduct scores.

-- A student counted by lorlaVia_ThongKeSiSo_New, with the class's programme, faculty, cohort,
-- major and whether it has left school (Ra_truong).
CREATE TYPE STU_SinhVienThongKe AS (ID_sv int, ID_gioi_tinh int, ID_lop int, Ten_lop varchar, Ra_truong smallint,
    ID_he int, Ten_he varchar, ID_khoa int, Ten_khoa varchar, Khoa_hoc int, Chuyen_nganh varchar, Ma_chuyen_nganh varchar);

-- The students listed as studying (Trang_thai 0) in each class and admitted by the given day.
CREATE OR REPLACE FUNCTION STU_ThongKeDSSV(Ngay_tong_hop timestamp)
RETURNS SETOF STU_SinhVienThongKe AS $$
    SELECT hs.ID_sv, hs.ID_gioi_tinh, l.ID_lop, l.Ten_lop, l.Ra_truong, l.ID_he, h.Ten_he, l.ID_khoa, k.Ten_khoa, l.Khoa_hoc,
           cn.Chuyen_nganh, cn.Ma_chuyen_nganh
    FROM STU_DanhSach ds
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN STU_He h ON h.ID_he = l.ID_he
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = l.ID_chuyen_nganh
    WHERE ds.Trang_thai = 0 AND (hs.Ngay_nhap_hoc IS NULL OR hs.Ngay_nhap_hoc < $1::date + 1)
    ORDER BY l.Ten_lop, hs.Ho_ten;
$$ LANGUAGE sql;

-- As STU_ThongKeDSSV, the major named as the screen's trade list names it: "Name (Code) ".
CREATE OR REPLACE FUNCTION STU_ThongKeDSSV_QN(Ngay_tong_hop timestamp)
RETURNS SETOF STU_SinhVienThongKe AS $$
    SELECT ID_sv, ID_gioi_tinh, ID_lop, Ten_lop, Ra_truong, ID_he, Ten_he, ID_khoa, Ten_khoa, Khoa_hoc,
           (Chuyen_nganh || ' (' || coalesce(Ma_chuyen_nganh, '') || ') ')::varchar, Ma_chuyen_nganh
    FROM STU_ThongKeDSSV($1);
$$ LANGUAGE sql;

-- The classes a statistic covers: those listed (NULL: all), of the programme, faculty and
-- cohort given (0: any).
CREATE OR REPLACE FUNCTION STU_ThongKe_Lop(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS SETOF STU_Lop AS $$
    SELECT * FROM STU_Lop l
    WHERE ($1 IS NULL OR l.ID_lop = ANY (STU_ID_List($1)))
      AND ($2 = 0 OR l.ID_he = $2) AND ($3 = 0 OR l.ID_khoa = $3) AND ($4 = 0 OR l.Khoa_hoc = $4);
$$ LANGUAGE sql;

-- Per class studying: its students studying, men and women.
CREATE OR REPLACE FUNCTION STU_ThongKe_SoLuongSinhVien_TheoLop(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Si_so int, Nam int, Nu int) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, count(hs.ID_sv)::int,
           (count(hs.ID_sv) FILTER (WHERE hs.ID_gioi_tinh = 0))::int, (count(hs.ID_sv) FILTER (WHERE hs.ID_gioi_tinh = 1))::int
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    LEFT JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop AND ds.Trang_thai = 0
    LEFT JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Per class studying: the students listed, those studying, the others and how many of them
-- are in each state ("Thôi học: 2; Bảo lưu: 1").
CREATE OR REPLACE FUNCTION STU_ThongKe_BienDongSinhVien(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Tong_so int, Dang_hoc int, Bien_dong int, Chi_tiet text) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, count(ds.ID_sv)::int, (count(ds.ID_sv) FILTER (WHERE ds.Trang_thai = 0))::int,
           (count(ds.ID_sv) FILTER (WHERE ds.Trang_thai <> 0))::int,
           coalesce((SELECT string_agg(t.Trang_thai || ': ' || t.n, '; ' ORDER BY t.Trang_thai)
                     FROM (SELECT coalesce(tt.Trang_thai, x.Trang_thai::varchar) AS Trang_thai, count(*) AS n
                           FROM STU_DanhSach x LEFT JOIN dmTrangThaiHoc tt ON tt.ID_tt = x.Trang_thai
                           WHERE x.ID_lop = l.ID_lop AND x.Trang_thai <> 0 GROUP BY 1) t), '')
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Conduct results per class: the students scored in the term (Hoc_ky 0: the year, a score being
-- the mean of the year's terms) by the lecturer or, with Hoi_dong 1, by the council, and how
-- many of them rank excellent (90 and up), good (80), fairly good (65), average (50), weak (35)
-- or poor.
CREATE TYPE STU_KetQuaRenLuyen AS (Ten_khoa varchar, Ten_lop varchar, So_sv int, Xuat_sac int, Tot int, Kha int,
    Trung_binh int, Yeu int, Kem int);
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyen(Nam_hoc varchar, Hoc_ky int, Hoi_dong int)
RETURNS SETOF STU_KetQuaRenLuyen AS $$
    SELECT k.Ten_khoa, l.Ten_lop, count(*)::int,
           (count(*) FILTER (WHERE d.Diem >= 90))::int, (count(*) FILTER (WHERE d.Diem >= 80 AND d.Diem < 90))::int,
           (count(*) FILTER (WHERE d.Diem >= 65 AND d.Diem < 80))::int, (count(*) FILTER (WHERE d.Diem >= 50 AND d.Diem < 65))::int,
           (count(*) FILTER (WHERE d.Diem >= 35 AND d.Diem < 50))::int, (count(*) FILTER (WHERE d.Diem < 35))::int
    FROM (SELECT r.ID_sv, avg(CASE WHEN $3 = 1 THEN r.Diem_HD ELSE r.Diem_GV END) AS Diem
          FROM STU_DiemRenLuyen r WHERE r.Nam_hoc = $1 AND ($2 = 0 OR r.Hoc_ky = $2) GROUP BY r.ID_sv) d
    JOIN STU_DanhSach ds ON ds.ID_sv = d.ID_sv
    JOIN STU_Lop l ON l.ID_lop = ds.ID_lop
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    WHERE d.Diem IS NOT NULL
    GROUP BY l.ID_lop, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Ten_lop;
$$ LANGUAGE sql;

-- The four statistics lorlaViaChonNamKy prints: a term's or a year's, by lecturer or by council.
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyenTheoKy_GV(Nam_hoc varchar, Hoc_ky int)
RETURNS SETOF STU_KetQuaRenLuyen AS $$ SELECT * FROM STU_ThongKeRenLuyen($1, $2, 0) $$ LANGUAGE sql;
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyenTheoKy_HD(Nam_hoc varchar, Hoc_ky int)
RETURNS SETOF STU_KetQuaRenLuyen AS $$ SELECT * FROM STU_ThongKeRenLuyen($1, $2, 1) $$ LANGUAGE sql;
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyenTheoNam_GV(Nam_hoc varchar)
RETURNS SETOF STU_KetQuaRenLuyen AS $$ SELECT * FROM STU_ThongKeRenLuyen($1, 0, 0) $$ LANGUAGE sql;
CREATE OR REPLACE FUNCTION STU_ThongKeRenLuyenTheoNam_HD(Nam_hoc varchar)
RETURNS SETOF STU_KetQuaRenLuyen AS $$ SELECT * FROM STU_ThongKeRenLuyen($1, 0, 1) $$ LANGUAGE sql;

-- Per class studying: its students studying, those of them rewarded and the rewards they got.
CREATE OR REPLACE FUNCTION STU_ThongKe_SinhVienKhenThuong(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Si_so int, So_sv_khen_thuong int, So_lan_khen_thuong int) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, count(DISTINCT ds.ID_sv)::int, count(DISTINCT ks.ID_sv)::int, count(ks.ID_sv)::int
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop AND ds.Trang_thai = 0
    LEFT JOIN STU_KhenThuongSinhVien ks ON ks.ID_sv = ds.ID_sv
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Per class studying: the emulation titles it won (STU_DanhHieuTapThe), advanced (STU_DanhHieu
-- 1) and excellent (3), and all of them.
CREATE OR REPLACE FUNCTION STU_ThongKe_TapTheKhenThuong(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Tien_tien int, Xuat_sac int, Tong_so int) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, (count(*) FILTER (WHERE d.ID_danh_hieu = 1))::int,
           (count(*) FILTER (WHERE d.ID_danh_hieu = 3))::int, count(*)::int
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    JOIN STU_DanhHieuTapThe d ON d.ID_lop = l.ID_lop
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- Per class studying: its students studying, those of them disciplined, the punishments and
-- those lifted.
CREATE OR REPLACE FUNCTION STU_ThongKe_SinhVienKyLuat(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int)
RETURNS TABLE(Ten_khoa varchar, Khoa_hoc int, Ten_lop varchar, Si_so int, So_sv_ky_luat int, So_lan_ky_luat int, Da_xoa_ky_luat int) AS $$
    SELECT k.Ten_khoa, l.Khoa_hoc, l.Ten_lop, count(DISTINCT ds.ID_sv)::int, count(DISTINCT ks.ID_sv)::int, count(ks.ID_sv)::int,
           (count(ks.ID_sv) FILTER (WHERE ks.Xoa_ky_luat = 1))::int
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    LEFT JOIN STU_Khoa k ON k.ID_khoa = l.ID_khoa
    JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop AND ds.Trang_thai = 0
    LEFT JOIN STU_KyLuatSinhVien ks ON ks.ID_sv = ds.ID_sv
    WHERE l.Ra_truong = 0
    GROUP BY l.ID_lop, l.Khoa_hoc, l.Ten_lop, k.Ten_khoa
    ORDER BY k.Ten_khoa, l.Khoa_hoc, l.Ten_lop;
$$ LANGUAGE sql;

-- The students of the classes studying who were disciplined, a row per punishment; with
-- Ma_tuy 1 only those whose wrongdoing involved drugs ("ma túy" in its name or the decision).
CREATE OR REPLACE FUNCTION STU_ThongKe_DSSinhVienKyLuat(ID_lops varchar, ID_he int, ID_khoa int, Khoa_hoc int, Ma_tuy int DEFAULT 0)
RETURNS TABLE(Ma_sv varchar, Ho_ten varchar, Ten_lop varchar, So_QD varchar, Ngay_QD timestamp, Hanh_vi varchar, Xu_ly varchar,
    Xoa_ky_luat text) AS $$
    SELECT hs.Ma_sv, hs.Ho_ten, l.Ten_lop, kl.So_QD, kl.Ngay_QD, h.Hanh_vi, x.Xu_ly,
           CASE WHEN ks.Xoa_ky_luat = 1 THEN 'Đã xóa ' || coalesce(to_char(ks.Ngay_xoa, 'DD/MM/YYYY'), '') ELSE '' END
    FROM STU_ThongKe_Lop($1, $2, $3, $4) l
    JOIN STU_DanhSach ds ON ds.ID_lop = l.ID_lop AND ds.Trang_thai = 0
    JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv
    JOIN STU_KyLuatSinhVien ks ON ks.ID_sv = ds.ID_sv
    JOIN STU_KyLuat kl ON kl.ID_ky_luat = ks.ID_ky_luat
    LEFT JOIN dmHanhVi h ON h.ID_hanh_vi = kl.ID_hanh_vi
    LEFT JOIN dmXuLy x ON x.ID_xu_ly = kl.ID_xu_ly
    WHERE l.Ra_truong = 0
      AND ($5 = 0 OR lower(coalesce(h.Hanh_vi, '') || ' ' || kl.Noi_dung) ~ 'ma (túy|tuý)')
    ORDER BY l.Ten_lop, hs.Ho_ten, kl.Ngay_QD;
$$ LANGUAGE sql;
