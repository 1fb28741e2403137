-- The template database that activation writes out and ConnDB opens (built into the
-- welmemexData resource with sqlite3). Access types are kept by name: YESNO columns read back
-- as Boolean and DATETIME columns as Date through stubs/OleDb.
PRAGMA journal_mode = WAL;

CREATE TABLE Item (ItemNo LONG PRIMARY KEY, ItemCode TEXT, IDescription TEXT, StocksOnHand LONG,
  UnitPrice DOUBLE, VATck DOUBLE, MoTaThem TEXT);
CREATE TABLE StocksIn (StocksInNo INTEGER PRIMARY KEY AUTOINCREMENT, ItemNo LONG, ItemQuantity LONG,
  SIDate DATETIME, CurrentPrice DOUBLE, CurrentVATck DOUBLE, SLNhapHang LONG, TrangThaiDel LONG);
CREATE TABLE ItemGiaBan (GbItemNo INTEGER PRIMARY KEY AUTOINCREMENT, ItemNo LONG, SoLuong LONG,
  GiaBan DOUBLE, Mota TEXT);
CREATE TABLE POS (InvoiceNo TEXT PRIMARY KEY, POSDate DATETIME, POSTime TEXT, CustomerNo LONG,
  StaffID LONG, Posgiamgia DOUBLE);
CREATE TABLE POSDetail (POSDetailNo INTEGER PRIMARY KEY AUTOINCREMENT, InvoiceNo TEXT, ItemNo LONG,
  ItemPrice DOUBLE, Quantity LONG, Discount DOUBLE, gopgia TEXT, dvt TEXT);
CREATE TABLE Payment (InvoiceNo TEXT, Thanhtoan DOUBLE);
CREATE TABLE POS_dvt (sttdvt INTEGER PRIMARY KEY AUTOINCREMENT, tendvt TEXT);
CREATE TABLE Customer (CustomerNo LONG PRIMARY KEY, CustName TEXT);
CREATE TABLE Staff (StaffID LONG PRIMARY KEY, Fullname TEXT, Thuongtru TEXT, Cutru TEXT, Phone TEXT,
  Ngaysinh DATETIME, GioiTinh YESNO, CMND TEXT, NgayCMND DATETIME, TrinhDo TEXT, ChuyenNganh TEXT,
  NgayLam DATETIME, NgayNghi DATETIME, LoaiHd TEXT, Congviec TEXT, STKNganhang TEXT, TKNguoi TEXT,
  TKNganhang TEXT, Ngaytao DATETIME);
CREATE TABLE Users (Username TEXT PRIMARY KEY, pwd TEXT, rl_id LONG, StaffID LONG, checkdel LONG);
CREATE TABLE Us_Role (rl_id LONG PRIMARY KEY, rl_name TEXT);
CREATE TABLE CuaHang (cuahang_id LONG PRIMARY KEY, cuahang_name TEXT, cuahang_diachi TEXT,
  cuahang_dienthoai TEXT, cuahang_hotline TEXT, cuahang_Zalo TEXT, cuahang_khac TEXT, cuahang_logo TEXT);

INSERT INTO Staff (StaffID, Fullname, Thuongtru, Cutru, Phone, GioiTinh, CMND, TrinhDo, ChuyenNganh,
  LoaiHd, Congviec, STKNganhang, TKNguoi, TKNganhang)
  VALUES (0, 'Chủ cửa hàng', '', '', '', -1, '', '', '', '', '', '', '', '');
INSERT INTO Customer VALUES (0, 'Khách lẻ');
INSERT INTO Us_Role VALUES (1, 'Quản trị');
INSERT INTO Users VALUES ('npos', 'e10adc3949ba59abbe56e057f20f883e', 1, 0, 0);
INSERT INTO CuaHang VALUES (1, '', '', '', '', '', '', '');
INSERT INTO POS_dvt (tendvt) VALUES ('cái');
