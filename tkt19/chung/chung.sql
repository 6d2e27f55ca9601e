-- Makes chung.mdb, the program's common database: sqlite3 tkt19/chung/chung.mdb < tkt19/chung/chung.sql
CREATE TABLE thongtin (coquan TEXT, diadanh TEXT, donvi TEXT, tendonvi TEXT);
INSERT INTO thongtin VALUES ('VKSND', 'Hà Nam', '01', 'TỈNH HÀ NAM');

-- ky is saved unpadded ("3", "13"), as the start dialog saves it; tgthongke is the first day of a month.
CREATE TABLE dsbieu (bieu TEXT PRIMARY KEY, tenbieu TEXT, ky TEXT, nam TEXT,
  lapbieu TEXT, tlapbieu TEXT, lanhdao TEXT, tlanhdao TEXT,
  lapbieu2 TEXT, tlapbieu2 TEXT, lanhdao2 TEXT, tlanhdao2 TEXT, tgthongke TEXT);
INSERT INTO dsbieu VALUES ('HSLN', 'Báo cáo hình sự liên ngành', '3', '2024',
  'VIỆN KIỂM SÁT', 'Nguyễn Văn An', 'TRẠI GIAM', 'Trần Văn Bình',
  'CƠ QUAN ĐIỀU TRA', 'Lê Văn Cường', 'TÒA ÁN', 'Phạm Thị Dung', '01');

-- Units: codes from 50 are province-level, codes below 50 district-level.
CREATE TABLE dv (ma TEXT PRIMARY KEY, noidung TEXT);
INSERT INTO dv VALUES ('01', 'Huyện Duy Tiên'), ('02', 'Huyện Kim Bảng'), ('50', 'Phòng Cảnh sát hình sự'), ('51', 'Phòng Cảnh sát kinh tế');

-- One row of a report part: solieu is sum(congthuc) over table tdata/hdata/haicap + phu of the data
-- file of bieu. A row without madong is a heading and is not computed.
CREATE TABLE liennganh1 (id INTEGER PRIMARY KEY, stt TEXT, chitieu TEXT, madong TEXT,
  bieu TEXT, congthuc TEXT, phu TEXT, solieu INTEGER DEFAULT 0);
INSERT INTO liennganh1 (id, stt, chitieu, madong, bieu, congthuc, phu) VALUES
  (1, 'I', 'KHỞI TỐ, ĐIỀU TRA, TRUY TỐ, XÉT XỬ', '', '', '', ''),
  (2, '1', 'Số vụ khởi tố', '01', 'B01', 'sovu', ''),
  (3, '2', 'Số bị can khởi tố', '02', 'B01', 'sobican', ''),
  (4, '', 'Trong đó: trộm cắp tài sản (Điều 173)', '03', 'B01', 'iif(dieu=''173'', sobican, 0)', ''),
  (5, '3', 'Số bị can bị truy tố', '04', 'B05', 'sobican', ''),
  (6, '4', 'Số bị cáo bị xét xử sơ thẩm', '05', 'B06', 'sobican', ''),
  (7, 'II', 'TẠM GIỮ, TẠM GIAM', '', '', '', ''),
  (8, '5', 'Số người bị tạm giữ', '06', 'B02', 'sobican', '1'),
  (9, '6', 'Số người bị tạm giam', '07', 'B02', 'sobican', '2'),
  (10, '7', 'Số vụ kiểm sát viên kháng nghị', '08', 'B33', 'sovu', '1'),
  (11, '8', 'Số vụ tòa án chấp nhận kháng nghị', '09', 'B33', 'sovu', '2'),
  (12, '9', 'Số phạm nhân đang chấp hành án', '10', 'B07', 'sobican', '1'),
  (13, '10', 'Số phạm nhân được tha tù trước thời hạn', '11', 'B07', 'sobican', '2');

CREATE TABLE liennganh2 (id INTEGER PRIMARY KEY, stt TEXT, chitieu TEXT, madong TEXT,
  bieu TEXT, congthuc TEXT, phu TEXT, solieu INTEGER DEFAULT 0);
INSERT INTO liennganh2 (id, stt, chitieu, madong, bieu, congthuc, phu) VALUES
  (1, 'I', 'THI HÀNH ÁN PHẠT TÙ', '', '', '', ''),
  (2, '1', 'Số phạm nhân có mặt', '01', 'B07', 'sobican', '1'),
  (3, '2', 'Số phạm nhân được tha tù trước thời hạn', '02', 'B07', 'sobican', '2'),
  (4, '3', 'Số vụ có phạm nhân được tha', '03', 'B07', 'sovu', '2');
