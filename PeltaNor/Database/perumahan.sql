-- The program's database. Columns of spk, rating and hasil stand in the order that the positional
-- INSERTs of CtrlKriteria, SpkForm and CalculationForm write them.
CREATE DATABASE IF NOT EXISTS perumahan;
USE perumahan;

CREATE TABLE calon_pembeli (
  idcalonpembeli VARCHAR(20) PRIMARY KEY,
  namapembeli TEXT,
  jekel TEXT,
  tempatlahir TEXT,
  tgllahir DATE,
  alamat TEXT,
  usia INT,
  notelp TEXT,
  pekerjaan TEXT,
  foto LONGBLOB
);

CREATE TABLE user (
  iduser VARCHAR(20) PRIMARY KEY,
  username VARCHAR(50),
  password TEXT,
  hak_akses TEXT,
  image LONGBLOB
);

CREATE TABLE perumahan (
  idperum VARCHAR(20) PRIMARY KEY,
  namaperum TEXT,
  lokasi TEXT,
  jenis_perum TEXT,
  tipe_rumah TEXT
);

CREATE TABLE foto_rumah (
  idfoto VARCHAR(20) PRIMARY KEY,
  idperum VARCHAR(20),
  foto_perum LONGBLOB
);

CREATE TABLE kriteria (
  idkriteria VARCHAR(20) PRIMARY KEY,
  namakriteria TEXT,
  w INT,
  jenis TEXT
);

CREATE TABLE sub_kriteria (
  idsubkriteria VARCHAR(20) PRIMARY KEY,
  idkriteria VARCHAR(20),
  subkriteria TEXT,
  bobot INT
);

CREATE TABLE spk (
  idspk VARCHAR(20) PRIMARY KEY,
  idperum VARCHAR(20),
  idkriteria VARCHAR(20),
  idsubkriteria VARCHAR(20),
  idcalonpembeli VARCHAR(20)
);

CREATE TABLE rating (
  idrating VARCHAR(20) PRIMARY KEY,
  tanggal DATE,
  idcalonpembeli VARCHAR(20),
  idperum VARCHAR(20),
  nilai_rating INT
);

CREATE TABLE hasil (
  idhasil VARCHAR(20) PRIMARY KEY,
  idperum VARCHAR(20),
  idrating VARCHAR(20),
  idcalonpembeli VARCHAR(20),
  rumus TEXT,
  hasil DOUBLE
);

-- The calculation report: each hasil row with its buyer's and estate's names.
CREATE VIEW view_calculation AS
  SELECT hasil.idhasil, hasil.idcalonpembeli, calon_pembeli.namapembeli, hasil.idperum, perumahan.namaperum,
         hasil.idrating, hasil.rumus, hasil.hasil
  FROM hasil
  INNER JOIN calon_pembeli ON hasil.idcalonpembeli = calon_pembeli.idcalonpembeli
  INNER JOIN perumahan ON hasil.idperum = perumahan.idperum;

-- The administrator, so that the program can be entered at all: username admin, password admin
-- (stored as AppHelper.AES_Encrypt gives it).
INSERT INTO user (iduser, username, password, hak_akses) VALUES ('ADM-001', 'admin', 'bHvrsING4+OMATyiraWZsA==', 'Admin');
