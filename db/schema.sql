-- CALDAVIO database: every table that the Cl* classes read or write.
-- db/up loads this file, then seed.sql, into a new database.
-- Codes (Makh, Manv, MaSP, MaXK, Mact) link the tables; there are no foreign keys, so the
-- clearing in frmNewData may run in any order.

-- Settings: ID, Giatri. Nhom groups them: NPP (frmSystemInfo), FTP (frmSystemFTP), KHOA.
CREATE TABLE Hethong (
    ID INT NOT NULL AUTO_INCREMENT,
    Nhom VARCHAR(10) NOT NULL,
    Diengiai VARCHAR(100) NOT NULL,
    Giatri VARCHAR(255) NOT NULL DEFAULT '',
    PRIMARY KEY (ID)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Customers. Fax is shown as "Loại KH"; Nguoimuhang, DcGiao, chietkhau and ckg are for channel MT.
CREATE TABLE Khachhang (
    ID INT NOT NULL AUTO_INCREMENT,
    Makh VARCHAR(20) NOT NULL,
    Tenkh VARCHAR(255) NOT NULL,
    Diachi VARCHAR(255) NULL,
    Phuong VARCHAR(100) NULL,
    Quan VARCHAR(100) NULL,
    Thanhpho VARCHAR(100) NULL,
    Phone VARCHAR(50) NULL,
    Fax VARCHAR(50) NULL,
    Email VARCHAR(100) NULL,
    CMND VARCHAR(20) NULL,
    NgaySinh DATE NULL,
    Masothue VARCHAR(50) NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    Nguoimuhang VARCHAR(255) NULL,
    DcGiao VARCHAR(255) NULL,
    chietkhau DOUBLE NOT NULL DEFAULT 0,
    ckg TINYINT(1) NOT NULL DEFAULT 0,
    PRIMARY KEY (ID),
    UNIQUE KEY (Makh)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Salespeople (Manv like "SM-0001").
CREATE TABLE Nhanvien (
    ID INT NOT NULL AUTO_INCREMENT,
    Manv VARCHAR(20) NOT NULL,
    Hoten VARCHAR(100) NOT NULL,
    Ngaysinh DATE NULL,
    Ngayvao DATE NULL,
    Diachi VARCHAR(255) NULL,
    Phuong VARCHAR(100) NULL,
    Quan VARCHAR(100) NULL,
    Thanhpho VARCHAR(100) NULL,
    Phone VARCHAR(50) NULL,
    Email VARCHAR(100) NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    PRIMARY KEY (ID),
    UNIQUE KEY (Manv)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Which salespeople serve which customer.
CREATE TABLE KhachhangNV (
    MaKH VARCHAR(20) NOT NULL,
    MaNV VARCHAR(20) NOT NULL,
    PRIMARY KEY (MaKH, MaNV),
    KEY (MaNV)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Products.
CREATE TABLE Sanpham (
    ID INT NOT NULL AUTO_INCREMENT,
    MaSP VARCHAR(20) NOT NULL,
    TenSP VARCHAR(255) NOT NULL,
    NhanSP VARCHAR(100) NULL,
    DVT VARCHAR(20) NULL,
    Gia DOUBLE NOT NULL DEFAULT 0,
    Dungtich VARCHAR(50) NULL,
    Category VARCHAR(100) NULL,
    Subbrand VARCHAR(100) NULL,
    OldItemcode VARCHAR(50) NULL,
    Nhan VARCHAR(100) NULL,
    mui VARCHAR(100) NULL,
    varUnit VARCHAR(50) NULL,
    Barcode VARCHAR(50) NULL,
    PRIMARY KEY (ID),
    UNIQUE KEY (MaSP)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Stock per product: TonCK total, TonHB for sale, TonKM promotional, TonTU.
CREATE TABLE Tonkho (
    MaSP VARCHAR(20) NOT NULL,
    TonCK DOUBLE NOT NULL DEFAULT 0,
    TonHB DOUBLE NOT NULL DEFAULT 0,
    TonKM DOUBLE NOT NULL DEFAULT 0,
    TonTU DOUBLE NOT NULL DEFAULT 0,
    PRIMARY KEY (MaSP)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Goods receipts, one row per product received: SLHB for sale, SLKM promotional.
CREATE TABLE Nhapkho (
    ID INT NOT NULL AUTO_INCREMENT,
    Ngay DATE NOT NULL,
    SoHD VARCHAR(50) NULL,
    MaSP VARCHAR(20) NOT NULL,
    SLHB DOUBLE NOT NULL DEFAULT 0,
    SLKM DOUBLE NOT NULL DEFAULT 0,
    Gia DOUBLE NOT NULL DEFAULT 0,
    GTNhap DOUBLE NOT NULL DEFAULT 0,
    TienHD DOUBLE NOT NULL DEFAULT 0,
    PRIMARY KEY (ID),
    KEY (Ngay)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Goods-issue slips: TrT 'Y' posted, 'N' back in slip entry.
CREATE TABLE Xuatkho (
    MaXK VARCHAR(20) NOT NULL,
    Ngay DATE NOT NULL,
    MaKH VARCHAR(20) NOT NULL,
    MaNV VARCHAR(20) NULL,
    TrT CHAR(1) NOT NULL DEFAULT 'N',
    Ghichu VARCHAR(255) NULL,
    PRIMARY KEY (MaXK),
    KEY (Ngay),
    KEY (MaKH)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Slip lines: SLHB sold, SLKM promotional, SLTU; Mact is the promotion the line falls under.
CREATE TABLE XuatkhoCT (
    ID INT NOT NULL AUTO_INCREMENT,
    MaXK VARCHAR(20) NOT NULL,
    MaSP VARCHAR(20) NOT NULL,
    Gia DOUBLE NOT NULL DEFAULT 0,
    SLHB DOUBLE NOT NULL DEFAULT 0,
    SLKM DOUBLE NOT NULL DEFAULT 0,
    SLTU DOUBLE NOT NULL DEFAULT 0,
    Chietkhau DOUBLE NOT NULL DEFAULT 0,
    Thanhtien DOUBLE NOT NULL DEFAULT 0,
    Mact VARCHAR(20) NULL,
    PRIMARY KEY (ID),
    KEY (MaXK)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Receivables: Phatsinh owed (a slip's amount), Thanhtoan paid.
CREATE TABLE Congno (
    ID INT NOT NULL AUTO_INCREMENT,
    Ngay DATE NOT NULL,
    MaKH VARCHAR(20) NOT NULL,
    MaXK VARCHAR(20) NULL,
    Phatsinh DOUBLE NOT NULL DEFAULT 0,
    Thanhtoan DOUBLE NOT NULL DEFAULT 0,
    Ghichu VARCHAR(255) NULL,
    PRIMARY KEY (ID),
    KEY (MaKH),
    KEY (MaXK)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Promotion types.
CREATE TABLE LoaiCT (
    LoaiCT VARCHAR(10) NOT NULL,
    Diengiai VARCHAR(100) NOT NULL,
    PRIMARY KEY (LoaiCT)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Promotions.
CREATE TABLE CTKM (
    ID INT NOT NULL AUTO_INCREMENT,
    Mact VARCHAR(20) NOT NULL,
    Tenct VARCHAR(255) NULL,
    LoaiCT VARCHAR(10) NOT NULL,
    TyleCK DOUBLE NOT NULL DEFAULT 0,
    Ngaybd DATE NOT NULL,
    Ngaykt DATE NOT NULL,
    PRIMARY KEY (ID),
    UNIQUE KEY (Mact)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Products a promotion applies to (Soluong: the quantity to buy).
CREATE TABLE CTKMSP (
    ID INT NOT NULL AUTO_INCREMENT,
    Mact VARCHAR(20) NOT NULL,
    MaSP VARCHAR(20) NOT NULL,
    Soluong DOUBLE NOT NULL DEFAULT 0,
    PRIMARY KEY (ID),
    KEY (Mact)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Gifts a promotion gives (Soluong: the quantity given).
CREATE TABLE CTKMKM (
    ID INT NOT NULL AUTO_INCREMENT,
    Mact VARCHAR(20) NOT NULL,
    MaSP VARCHAR(20) NOT NULL,
    Soluong DOUBLE NOT NULL DEFAULT 0,
    PRIMARY KEY (ID),
    KEY (Mact)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Promotional stock turned into sale stock (frmKMtoHB): Loai KX or KB, Soluong signed.
CREATE TABLE KMHB (
    ID INT NOT NULL AUTO_INCREMENT,
    Ngay DATE NOT NULL,
    MaSP VARCHAR(20) NOT NULL,
    Soluong DOUBLE NOT NULL DEFAULT 0,
    Loai CHAR(2) NOT NULL,
    PRIMARY KEY (ID),
    KEY (Ngay)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Sales cycles: Trangthai 'Y' the current cycle, 'N' the others.
CREATE TABLE Chuky (
    ID INT NOT NULL AUTO_INCREMENT,
    Nam INT NOT NULL,
    Thang INT NOT NULL,
    Ngaybd DATE NOT NULL,
    Ngaykt DATE NOT NULL,
    Trangthai CHAR(1) NOT NULL DEFAULT 'N',
    PRIMARY KEY (ID),
    KEY (Nam)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- Provinces, and their districts (Quan.Thanhpho is the province's name).
CREATE TABLE Thanhpho (
    ID INT NOT NULL AUTO_INCREMENT,
    Thanhpho VARCHAR(100) NOT NULL,
    PRIMARY KEY (ID),
    UNIQUE KEY (Thanhpho)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

CREATE TABLE Quan (
    ID INT NOT NULL AUTO_INCREMENT,
    Thanhpho VARCHAR(100) NOT NULL,
    dist VARCHAR(100) NOT NULL,
    PRIMARY KEY (ID),
    KEY (Thanhpho)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;

-- The customer picker's modes (frmChonKhachhang): ID 1, 2, 3 pick GetKhachhang, 2, 3.
CREATE TABLE LuachonKHS (
    ID INT NOT NULL,
    MaKH VARCHAR(50) NOT NULL,
    PRIMARY KEY (ID)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_unicode_ci;
