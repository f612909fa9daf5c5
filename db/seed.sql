-- What a fresh start needs; db/up loads it after schema.sql.

-- Settings. ClSystem reads them by ID: 1 channel code (cn), 2 distributor name, 3 distributor
-- address, 4 distributor file name, 5 lock code, 6-9 FTP, 10-11 the next customer code.
INSERT INTO Hethong (ID, Nhom, Diengiai, Giatri) VALUES
    (1, 'NPP', 'Kênh bán hàng (MT/GT)', 'GT'),
    (2, 'NPP', 'Tên nhà phân phối', 'Nhà phân phối'),
    (3, 'NPP', 'Địa chỉ nhà phân phối', '1 Lê Lợi, Quận 1, TP Hồ Chí Minh'),
    (4, 'NPP', 'Tên tập tin nhà phân phối', 'NPP001'),
    (5, 'KHOA', 'Mã khóa', '123456'),
    (6, 'FTP', 'Máy chủ FTP', 'localhost'),
    (7, 'FTP', 'Người dùng FTP', 'caldavio'),
    (8, 'FTP', 'Mật khẩu FTP', 'caldavio'),
    (9, 'FTP', 'Thư mục FTP', '/'),
    (10, 'NPP', 'Mã khách hàng: 2 ký tự đầu', 'KH'),
    (11, 'NPP', 'Mã khách hàng: 6 số tiếp theo', '000001');

INSERT INTO Thanhpho (Thanhpho) VALUES
    ('Hà Nội'), ('TP Hồ Chí Minh'), ('Đà Nẵng'), ('Cần Thơ');

INSERT INTO Quan (Thanhpho, dist) VALUES
    ('Hà Nội', 'Ba Đình'), ('Hà Nội', 'Hoàn Kiếm'), ('Hà Nội', 'Đống Đa'), ('Hà Nội', 'Cầu Giấy'),
    ('TP Hồ Chí Minh', 'Quận 1'), ('TP Hồ Chí Minh', 'Quận 3'), ('TP Hồ Chí Minh', 'Quận 5'),
    ('TP Hồ Chí Minh', 'Bình Thạnh'), ('TP Hồ Chí Minh', 'Tân Bình'),
    ('Đà Nẵng', 'Hải Châu'), ('Đà Nẵng', 'Thanh Khê'), ('Đà Nẵng', 'Sơn Trà'),
    ('Cần Thơ', 'Ninh Kiều'), ('Cần Thơ', 'Bình Thủy'), ('Cần Thơ', 'Cái Răng');

INSERT INTO LoaiCT (LoaiCT, Diengiai) VALUES
    ('CK', 'Chiết khấu theo tỷ lệ %'),
    ('KM', 'Tặng hàng khuyến mãi');

INSERT INTO LuachonKHS (ID, MaKH) VALUES
    (1, 'Tên khách hàng'),
    (2, 'Mã khách hàng'),
    (3, 'Địa chỉ');

-- The twelve monthly cycles of the current year; this month's is the current one ('Y').
INSERT INTO Chuky (Nam, Thang, Ngaybd, Ngaykt, Trangthai)
WITH RECURSIVE m (n) AS (SELECT 1 UNION ALL SELECT n + 1 FROM m WHERE n < 12)
SELECT YEAR(CURDATE()), n,
       MAKEDATE(YEAR(CURDATE()), 1) + INTERVAL (n - 1) MONTH,
       LAST_DAY(MAKEDATE(YEAR(CURDATE()), 1) + INTERVAL (n - 1) MONTH),
       IF(n = MONTH(CURDATE()), 'Y', 'N')
FROM m;
