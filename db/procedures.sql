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

-- The residents living in each room now (Dang_o_KTX = 1), in every term.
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
