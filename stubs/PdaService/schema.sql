-- Stand-in for the restaurant's PDA service (which can't be had here), written from the
-- client's callers: schema and small sample data, created when the database file is missing.
-- Tables carry the firm prefix tbl_001_ (connect.ini's default FRM); tbl_user has none.
-- men_masa.a_durum holds 'BOŞ', 'DOLU' or 'BIRLESIK'. Dates are kept as text.

CREATE TABLE tbl_user (
  a_id     INTEGER PRIMARY KEY,
  a_kod    [nvarchar] (10) NULL,
  a_adi    [nvarchar] (100) NULL,
  a_sifre  [nvarchar] (30) NOT NULL
);

CREATE TABLE tbl_001_sube (
  a_id   INTEGER PRIMARY KEY,
  a_kod  [nvarchar] (30) NULL,
  a_adi  [nvarchar] (100) NULL
);

CREATE TABLE tbl_001_men_tanim (
  a_id      INTEGER PRIMARY KEY,
  a_kisisay [int] NULL,
  a_sgrup1  [nvarchar] (100) NULL,
  a_sgrup2  [nvarchar] (100) NULL,
  a_sgrup3  [nvarchar] (100) NULL,
  a_sgrup4  [nvarchar] (100) NULL
);

CREATE TABLE tbl_001_men_sube_user (
  a_id   INTEGER PRIMARY KEY,
  a_uid  [int] NOT NULL,
  a_sid  [int] NOT NULL
);

CREATE TABLE tbl_001_men_yetki_user (
  a_id       INTEGER PRIMARY KEY,
  a_userid   [int] NOT NULL,
  a_iptal    [nvarchar] (10) NULL,
  a_mikdegis [nvarchar] (10) NULL
);

CREATE TABLE tbl_001_stok (
  a_id      INTEGER PRIMARY KEY,
  a_kod     [nvarchar] (30) NOT NULL,
  a_adi     [nvarchar] (100) NULL,
  a_birim   [nvarchar] (10) NULL,
  a_barkod  [nvarchar] (30) NULL,
  a_okod    [nvarchar] (50) NULL,
  a_sisk    [float] NULL,
  a_sakdvor [float] NULL,
  a_sfiyat  [float] NULL,
  a_grup1   [nvarchar] (100) NULL,
  a_grup2   [nvarchar] (100) NULL,
  a_grup3   [nvarchar] (100) NULL,
  a_grup4   [nvarchar] (100) NULL,
  a_kalan   [float] NULL,
  a_akpas   [nvarchar] (10) NULL,
  a_tur     [nvarchar] (20) NULL
);

CREATE TABLE tbl_001_stoktur (
  a_id   INTEGER PRIMARY KEY,
  a_adi  [nvarchar] (100) NULL,
  a_uyar [nvarchar] (10) NULL
);

CREATE TABLE tbl_001_stoktur1 (
  a_id   INTEGER PRIMARY KEY,
  a_gid  [int] NOT NULL,
  a_adi  [nvarchar] (100) NULL
);

CREATE TABLE tbl_001_stoktur2 (
  a_id   INTEGER PRIMARY KEY,
  a_gid  [int] NOT NULL,
  a_gid1 [int] NOT NULL,
  a_adi  [nvarchar] (100) NULL
);

CREATE TABLE tbl_001_stoktur3 (
  a_id   INTEGER PRIMARY KEY,
  a_gid  [int] NOT NULL,
  a_gid1 [int] NOT NULL,
  a_gid2 [int] NOT NULL,
  a_adi  [nvarchar] (100) NULL
);

CREATE TABLE tbl_001_men_mutfak (
  a_id   INTEGER PRIMARY KEY,
  a_kod  [nvarchar] (30) NULL,
  a_adi  [nvarchar] (100) NULL,
  a_sube [int] NOT NULL
);

CREATE TABLE tbl_001_men_urunmutfak (
  a_id   INTEGER PRIMARY KEY,
  a_sid  [int] NOT NULL,
  a_mid  [int] NOT NULL
);

CREATE TABLE tbl_001_flistem (
  a_id     INTEGER PRIMARY KEY,
  a_adi    [nvarchar] (100) NULL,
  a_aktif  [nvarchar] (1) NULL,
  a_subeid [int] NULL
);

CREATE TABLE tbl_001_flisted (
  a_id     INTEGER PRIMARY KEY,
  a_fid    [int] NOT NULL,
  a_sid    [int] NOT NULL,
  a_sfiyat [float] NULL
);

CREATE TABLE tbl_001_men_urundetay (
  a_id   INTEGER PRIMARY KEY,
  a_sid  [int] NOT NULL,
  a_not  [nvarchar] (50) NOT NULL
);

CREATE TABLE tbl_001_men_smenu (
  a_id   INTEGER PRIMARY KEY
);

CREATE TABLE tbl_001_men_smenugrp (
  a_id   [int] NOT NULL,
  a_gadi [nvarchar] (100) NOT NULL,
  a_mik  [float] NULL,
  PRIMARY KEY (a_id, a_gadi)
);

CREATE TABLE tbl_001_men_smenugstok (
  a_id   [int] NOT NULL,
  a_gadi [nvarchar] (100) NOT NULL,
  a_sid  [int] NOT NULL,
  a_mik  [float] NULL,
  PRIMARY KEY (a_id, a_gadi, a_sid)
);

CREATE TABLE tbl_001_men_masayer (
  a_id   INTEGER PRIMARY KEY,
  a_kod  [nvarchar] (30) NULL,
  a_adi  [nvarchar] (100) NULL,
  a_sira [int] NULL,
  a_sube [int] NOT NULL
);

CREATE TABLE tbl_001_men_masa (
  a_id      INTEGER PRIMARY KEY,
  a_kod     [nvarchar] (30) NOT NULL,
  a_adi     [nvarchar] (100) NULL,
  a_yerid   [int] NULL,
  a_sube    [int] NOT NULL,
  a_durum   [nvarchar] (10) NOT NULL DEFAULT 'BOŞ',
  a_kisisay [int] NULL
);

-- a_ymid: the table merged away; a_amid: the table it was merged into.
CREATE TABLE tbl_001_men_masbir (
  a_id   INTEGER PRIMARY KEY,
  a_ymid [int] NOT NULL,
  a_amid [int] NOT NULL
);

-- Bills. a_durum 0 open, 1 closed; a_odeme 'NAKIT' or 'KREDI KARTI' once closed.
CREATE TABLE tbl_001_men_adisyonmas (
  a_id          INTEGER PRIMARY KEY AUTOINCREMENT,
  a_mid         [int] NOT NULL,
  a_durum       [int] NOT NULL DEFAULT 0,
  a_kisi_sayisi [int] NULL,
  a_not         [nvarchar] (100) NULL,
  a_fisno       [nvarchar] (30) NULL,
  a_userid      [int] NULL,
  a_tarih       [nvarchar] (30) NULL,
  a_odeme       [nvarchar] (20) NULL,
  a_kapatan     [int] NULL,
  a_ktarih      [nvarchar] (30) NULL
);

-- Bill lines: a_mid is the table, a_master_id the bill; a_sira is unique per table.
CREATE TABLE tbl_001_men_adisyon (
  a_id        INTEGER PRIMARY KEY AUTOINCREMENT,
  a_mid       [int] NOT NULL,
  a_sira      [int] NOT NULL,
  a_sid       [int] NULL,
  a_yildiz    [nvarchar] (10) NULL,
  a_adet      [float] NULL,
  a_porsiyon  [float] NULL,
  a_mik       [float] NULL,
  a_brf       [float] NULL,
  a_tut       [float] NULL,
  a_tarih     [nvarchar] (30) NULL,
  a_saat      [nvarchar] (30) NULL,
  a_userid    [int] NULL,
  a_not       [nvarchar] (100) NULL,
  a_master_id [int] NULL,
  UNIQUE (a_mid, a_sira)
);

-- Orders sent from the handhelds; rows marked a_yildiz '*' are taken into men_adisyon.
CREATE TABLE tbl_001_men_pdasiparis (
  a_id        INTEGER PRIMARY KEY AUTOINCREMENT,
  a_pda       [nvarchar] (30) NULL,
  a_sira      [int] NULL,
  a_mid       [int] NULL,
  a_sid       [int] NULL,
  a_mik       [float] NULL,
  a_brf       [float] NULL,
  a_tut       [float] NULL,
  a_not       [nvarchar] (100) NULL,
  a_tarih     [nvarchar] (30) NULL,
  a_saat      [nvarchar] (30) NULL,
  a_userid    [int] NULL,
  a_yildiz    [nvarchar] (10) NULL,
  a_master_id [int] NULL
);

-- Sample data ------------------------------------------------------------------

INSERT INTO tbl_001_sube (a_id, a_kod, a_adi) VALUES (1, 'S01', 'Merkez Şube');

INSERT INTO tbl_001_men_tanim (a_id, a_kisisay, a_sgrup1, a_sgrup2, a_sgrup3, a_sgrup4)
  VALUES (1, 1, '', '', '', '');

INSERT INTO tbl_user (a_id, a_kod, a_adi, a_sifre) VALUES (1, '101', 'Ali Yılmaz', '1234');
INSERT INTO tbl_user (a_id, a_kod, a_adi, a_sifre) VALUES (2, '102', 'Ayşe Demir', '5678');
INSERT INTO tbl_001_men_sube_user (a_id, a_uid, a_sid) VALUES (1, 1, 1);
INSERT INTO tbl_001_men_sube_user (a_id, a_uid, a_sid) VALUES (2, 2, 1);
INSERT INTO tbl_001_men_yetki_user (a_id, a_userid, a_iptal, a_mikdegis) VALUES (1, 1, 'Evet', 'Evet');
INSERT INTO tbl_001_men_yetki_user (a_id, a_userid, a_iptal, a_mikdegis) VALUES (2, 2, 'Hayır', 'Hayır');

INSERT INTO tbl_001_stoktur (a_id, a_adi, a_uyar) VALUES (1, 'Yemekler', 'Hayır');
INSERT INTO tbl_001_stoktur (a_id, a_adi, a_uyar) VALUES (2, 'İçecekler', 'Hayır');
INSERT INTO tbl_001_stoktur1 (a_id, a_gid, a_adi) VALUES (1, 1, 'Çorbalar');
INSERT INTO tbl_001_stoktur1 (a_id, a_gid, a_adi) VALUES (2, 1, 'Ana Yemekler');
INSERT INTO tbl_001_stoktur1 (a_id, a_gid, a_adi) VALUES (3, 2, 'Soğuk İçecekler');
INSERT INTO tbl_001_stoktur1 (a_id, a_gid, a_adi) VALUES (4, 2, 'Sıcak İçecekler');
INSERT INTO tbl_001_stoktur2 (a_id, a_gid, a_gid1, a_adi) VALUES (1, 1, 2, 'Kebaplar');
INSERT INTO tbl_001_stoktur2 (a_id, a_gid, a_gid1, a_adi) VALUES (2, 1, 2, 'Pideler');
INSERT INTO tbl_001_stoktur3 (a_id, a_gid, a_gid1, a_gid2, a_adi) VALUES (1, 1, 2, 1, 'Acılı');

INSERT INTO tbl_001_stok (a_id, a_kod, a_adi, a_birim, a_barkod, a_okod, a_sisk, a_sakdvor, a_sfiyat,
  a_grup1, a_grup2, a_grup3, a_grup4, a_kalan, a_akpas, a_tur) VALUES
  (1, 'U001', 'Mercimek Çorbası', 'PORSIYON', '', '', 0, 10, 45, 'Yemekler', 'Çorbalar', '', '', 100, 'Aktif', 'MAMUL'),
  (2, 'U002', 'Adana Kebap', 'PORSIYON', '', '', 0, 10, 180, 'Yemekler', 'Ana Yemekler', 'Kebaplar', 'Acılı', 50, 'Aktif', 'MAMUL'),
  (3, 'U003', 'Lahmacun', 'ADET', '', '', 0, 10, 60, 'Yemekler', 'Ana Yemekler', 'Pideler', '', 80, 'Aktif', 'MAMUL'),
  (4, 'U004', 'Ayran', 'ADET', '', '', 0, 10, 20, 'İçecekler', 'Soğuk İçecekler', '', '', 200, 'Aktif', 'MAMUL'),
  (5, 'U005', 'Kola', 'ADET', '', '', 0, 20, 35, 'İçecekler', 'Soğuk İçecekler', '', '', 200, 'Aktif', 'MAMUL'),
  (6, 'U006', 'Çay', 'BARDAK', '', '', 0, 10, 12.5, 'İçecekler', 'Sıcak İçecekler', '', '', 500, 'Aktif', 'MAMUL'),
  (7, 'U007', 'Kebap Menü', 'PORSIYON', '', '', 0, 10, 220, 'Yemekler', 'Ana Yemekler', 'Kebaplar', '', 0, 'Aktif', 'MAMUL');

INSERT INTO tbl_001_men_mutfak (a_id, a_kod, a_adi, a_sube) VALUES (1, 'MT1', 'Mutfak', 1);
INSERT INTO tbl_001_men_urunmutfak (a_id, a_sid, a_mid) VALUES
  (1, 1, 1), (2, 2, 1), (3, 3, 1), (4, 4, 1), (5, 5, 1), (6, 6, 1), (7, 7, 1);

INSERT INTO tbl_001_flistem (a_id, a_adi, a_aktif, a_subeid) VALUES (1, 'Merkez Fiyat Listesi', 'E', 1);
INSERT INTO tbl_001_flisted (a_id, a_fid, a_sid, a_sfiyat) VALUES (1, 1, 2, 170);
INSERT INTO tbl_001_flisted (a_id, a_fid, a_sid, a_sfiyat) VALUES (2, 1, 4, 20);

INSERT INTO tbl_001_men_urundetay (a_id, a_sid, a_not) VALUES
  (1, 2, 'Acısız'), (2, 2, 'Az pişmiş'), (3, 3, 'Soğansız'), (4, 6, 'Açık');

INSERT INTO tbl_001_men_smenu (a_id) VALUES (7);
INSERT INTO tbl_001_men_smenugrp (a_id, a_gadi, a_mik) VALUES (7, 'Ana Yemek', 1), (7, 'İçecek', 1);
INSERT INTO tbl_001_men_smenugstok (a_id, a_gadi, a_sid, a_mik) VALUES
  (7, 'Ana Yemek', 2, 1), (7, 'Ana Yemek', 3, 1), (7, 'İçecek', 4, 1), (7, 'İçecek', 5, 1);

INSERT INTO tbl_001_men_masayer (a_id, a_kod, a_adi, a_sira, a_sube) VALUES (1, 'Y1', 'Salon', 1, 1);
INSERT INTO tbl_001_men_masayer (a_id, a_kod, a_adi, a_sira, a_sube) VALUES (2, 'Y2', 'Bahçe', 2, 1);

INSERT INTO tbl_001_men_masa (a_id, a_kod, a_adi, a_yerid, a_sube, a_durum, a_kisisay) VALUES
  (1, 'M01', 'Masa 1', 1, 1, 'BOŞ', 4),
  (2, 'M02', 'Masa 2', 1, 1, 'BOŞ', 4),
  (3, 'M03', 'Masa 3', 2, 1, 'BOŞ', 2),
  (4, 'M04', 'Masa 4', 2, 1, 'BOŞ', 6);
