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

-- Tuition-exemption decisions (the ID given to the insert is not used) and their students.
CREATE OR REPLACE FUNCTION STU_QuyetDinhMienGiam_Insert(ID_qd int, So_qd varchar, Ngay_qd timestamp, Hoc_ky int, Nam_hoc varchar, File_dinh_kem varchar)
RETURNS int AS $$
    INSERT INTO STU_QuyetDinhMienGiam (So_qd, Ngay_qd, Hoc_ky, Nam_hoc, File_dinh_kem) VALUES ($2, $3, $4, $5, $6) RETURNING ID_qd;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_QuyetDinhMienGiam_Update(ID_qd int, So_qd varchar, Ngay_qd timestamp, Hoc_ky int, Nam_hoc varchar, File_dinh_kem varchar)
RETURNS void AS $$
    UPDATE STU_QuyetDinhMienGiam q SET So_qd = $2, Ngay_qd = $3, Hoc_ky = $4, Nam_hoc = $5, File_dinh_kem = $6 WHERE q.ID_qd = $1;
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
CREATE OR REPLACE FUNCTION STU_LoaiThuChi_Load()
RETURNS TABLE(Chon boolean, ID_thu_chi int, Ten_thu_chi varchar, So_tien int, Nam_hoc varchar, Chuyen_nganh varchar,
    Ten_he varchar, ID_he int, Hoc_phi smallint, Theo_nien_khoa smallint, Thu_bat_buoc smallint, Thu_chi smallint) AS $$
    SELECT false, t.ID_thu_chi, t.Ten_thu_chi, t.So_tien, t.Nam_hoc, cn.Chuyen_nganh, h.Ten_he, t.ID_he,
           t.Hoc_phi, t.Theo_nien_khoa, t.Thu_bat_buoc, t.Thu_chi
    FROM STU_LoaiThuChi t
    LEFT JOIN STU_ChuyenNganh cn ON cn.ID_chuyen_nganh = t.ID_chuyen_nganh
    LEFT JOIN STU_He h ON h.ID_he = t.ID_he
    ORDER BY t.ID_thu_chi;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_LoaiThuChi_Insert(ID_thu_chi int, Ten_thu_chi varchar, So_tien int, Hoc_phi smallint,
    Theo_nien_khoa smallint, Thu_bat_buoc smallint, Thu_chi smallint)
RETURNS int AS $$
    INSERT INTO STU_LoaiThuChi (Ten_thu_chi, So_tien, Hoc_phi, Theo_nien_khoa, Thu_bat_buoc, Thu_chi)
    VALUES ($2, $3, $4, $5, $6, $7) RETURNING ID_thu_chi;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_LoaiThuChi_Update(ID_thu_chi int, Ten_thu_chi varchar, So_tien int, Hoc_phi smallint,
    Theo_nien_khoa smallint, Thu_bat_buoc smallint, Thu_chi smallint)
RETURNS void AS $$
    UPDATE STU_LoaiThuChi t SET Ten_thu_chi = $2, So_tien = $3, Hoc_phi = $4, Theo_nien_khoa = $5, Thu_bat_buoc = $6, Thu_chi = $7
    WHERE t.ID_thu_chi = $1;
$$ LANGUAGE sql;

CREATE OR REPLACE FUNCTION STU_LoaiThuChi_Delete(ID_thu_chi int)
RETURNS void AS $$
    DELETE FROM STU_LoaiThuChi t WHERE t.ID_thu_chi = $1;
$$ LANGUAGE sql;
