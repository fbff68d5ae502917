-- The one user the settings name (UserName = admin), so that the start can sign in.
INSERT INTO SYS_NguoiDung (UserName, FullName) VALUES ('admin', 'Quản trị hệ thống');
