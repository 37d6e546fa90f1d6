-- The Turkish table and courier program's tables, views and first rows (MariaDB dialect; sbt_kategori is in
-- 00_database.sql). Written from what the forms write and read: sbt_* master data and lookups, tbl_* cards,
-- hrk_* orders and cash movements, view_* the joins the lists and reports read.
SET NAMES utf8mb4;

-- Lookups (operator1.combo_doldur and the views).
CREATE TABLE sbt_dolubos (dolubos_id INT PRIMARY KEY, dolubos VARCHAR(20));
CREATE TABLE sbt_odemedurumu (odemedurumu_id INT PRIMARY KEY, odemedurumu VARCHAR(50));
CREATE TABLE sbt_kasaislemturu (kasaislemturu_id INT PRIMARY KEY, kasaislemturu VARCHAR(50));
CREATE TABLE sbt_hareket (hareket_id INT PRIMARY KEY, hareket VARCHAR(50));
CREATE TABLE sbt_kullaniciyetki (kullaniciyetki_id INT PRIMARY KEY, kullaniciyetki VARCHAR(50));

-- Master data.
CREATE TABLE sbt_kasa (kasa_id INT AUTO_INCREMENT PRIMARY KEY, kasaadi VARCHAR(100));
CREATE TABLE sbt_masa (masa_id INT AUTO_INCREMENT PRIMARY KEY, masano VARCHAR(50), dolubos_id INT);
CREATE TABLE sbt_menu (yemek_id INT AUTO_INCREMENT PRIMARY KEY, yemekadi VARCHAR(100), fiyat DECIMAL(19,4),
  resim1 LONGBLOB, kategori_id INT);
CREATE TABLE sbt_kurye (kurye_id INT AUTO_INCREMENT PRIMARY KEY, kuryekod VARCHAR(50), kuryeadi VARCHAR(100),
  kuryesoyadi VARCHAR(100));
CREATE TABLE tbl_musteri (musteri_id INT AUTO_INCREMENT PRIMARY KEY, adi VARCHAR(100), soyadi VARCHAR(100),
  telefonu VARCHAR(50), adres VARCHAR(500));
CREATE TABLE tbl_cari (cari_id INT AUTO_INCREMENT PRIMARY KEY, carikodu VARCHAR(50), cariadi VARCHAR(200));
CREATE TABLE tbl_kullanici (kullanici_id INT AUTO_INCREMENT PRIMARY KEY, kullanicikod VARCHAR(50), ad VARCHAR(100),
  soyad VARCHAR(100), kullanicisifre VARCHAR(100), kullaniciyetki_id INT, telefon VARCHAR(50), email VARCHAR(100),
  adres VARCHAR(500));

-- Table orders, courier orders and cash movements.
CREATE TABLE hrk_siparisbaslik (siparisbaslik_id INT AUTO_INCREMENT PRIMARY KEY, masa_id INT, siparisno VARCHAR(20),
  siparistarihi DATE, siparissaati TIME, odemedurumu_id INT, toplammiktar INT, toplamtutar DECIMAL(19,4), dolubos_id INT);
CREATE TABLE hrk_siparisdetay (siparisdetay_id INT AUTO_INCREMENT PRIMARY KEY, siparisbaslik_id INT, yemek_id INT,
  miktar INT, birimfiyat DECIMAL(19,4), tutar DECIMAL(19,4));
CREATE TABLE hrk_siparisbaslikkurye (siparisbaslik_id INT AUTO_INCREMENT PRIMARY KEY, kurye_id INT, musteri_id INT,
  siparisno VARCHAR(20), odemedurumu_id INT, tarih DATE, saat TIME, toplammiktar INT, toplamtutar DECIMAL(19,4));
CREATE TABLE hrk_siparisdetaykurye (siparisdetay_id INT AUTO_INCREMENT PRIMARY KEY, siparisbaslik_id INT, yemek_id INT,
  miktar INT, birimfiyat DECIMAL(19,4), tutar DECIMAL(19,4), aciklama VARCHAR(500));
CREATE TABLE hrk_kasahareket (kasahareket_id INT AUTO_INCREMENT PRIMARY KEY, makbuzno VARCHAR(20), makbuztarihi DATE,
  makbuzsaati TIME, kasaislemturu_id INT, kasa_id INT, hareket_id INT, cari_id INT, tutar DECIMAL(19,4),
  aciklama VARCHAR(500));

-- Views.
CREATE VIEW view_kullanici AS
  SELECT k.*, y.kullaniciyetki FROM tbl_kullanici k LEFT JOIN sbt_kullaniciyetki y ON y.kullaniciyetki_id = k.kullaniciyetki_id;
CREATE VIEW view_masa AS
  SELECT m.masa_id, m.masano, m.dolubos_id, d.dolubos FROM sbt_masa m LEFT JOIN sbt_dolubos d ON d.dolubos_id = m.dolubos_id;
CREATE VIEW view_menu AS
  SELECT m.yemek_id, m.yemekadi, m.fiyat, m.resim1, m.kategori_id, k.kategori
  FROM sbt_menu m LEFT JOIN sbt_kategori k ON k.kategori_id = m.kategori_id;
CREATE VIEW view_cari AS SELECT cari_id, carikodu, cariadi FROM tbl_cari;
CREATE VIEW view_siparisbaslik AS
  SELECT b.siparisbaslik_id, b.masa_id, m.masano, b.siparisno, b.siparistarihi, b.siparissaati, b.odemedurumu_id,
         o.odemedurumu, b.toplammiktar, b.toplamtutar
  FROM hrk_siparisbaslik b LEFT JOIN sbt_masa m ON m.masa_id = b.masa_id
       LEFT JOIN sbt_odemedurumu o ON o.odemedurumu_id = b.odemedurumu_id;
CREATE VIEW view_siparisdetay AS
  SELECT d.siparisdetay_id, d.siparisbaslik_id, d.yemek_id, y.yemekadi, d.miktar, d.birimfiyat, d.tutar
  FROM hrk_siparisdetay d LEFT JOIN sbt_menu y ON y.yemek_id = d.yemek_id;
CREATE VIEW view_siparisbaslikdetay AS
  SELECT b.*, d.siparisdetay_id, d.yemek_id, y.yemekadi, y.kategori_id, d.miktar, d.birimfiyat, d.tutar
  FROM view_siparisbaslik b JOIN hrk_siparisdetay d ON d.siparisbaslik_id = b.siparisbaslik_id
       LEFT JOIN sbt_menu y ON y.yemek_id = d.yemek_id;
CREATE VIEW view_siparisbaslikkurye AS
  SELECT b.siparisbaslik_id, b.kurye_id, b.musteri_id, b.siparisno, b.tarih, b.saat, b.odemedurumu_id, o.odemedurumu,
         b.toplammiktar, b.toplamtutar, k.kuryeadi, k.kuryesoyadi, c.adi, c.soyadi, c.telefonu, c.adres
  FROM hrk_siparisbaslikkurye b LEFT JOIN sbt_kurye k ON k.kurye_id = b.kurye_id
       LEFT JOIN tbl_musteri c ON c.musteri_id = b.musteri_id
       LEFT JOIN sbt_odemedurumu o ON o.odemedurumu_id = b.odemedurumu_id;
CREATE VIEW view_siparisdetaykurye AS
  SELECT d.siparisdetay_id, d.siparisbaslik_id, d.yemek_id, y.yemekadi, d.miktar, d.birimfiyat, d.tutar, d.aciklama
  FROM hrk_siparisdetaykurye d LEFT JOIN sbt_menu y ON y.yemek_id = d.yemek_id;
CREATE VIEW view_siparisbaslikdetaykurye AS
  SELECT b.*, d.siparisdetay_id, d.yemek_id, y.yemekadi, y.kategori_id, d.miktar, d.birimfiyat, d.tutar, d.aciklama
  FROM view_siparisbaslikkurye b JOIN hrk_siparisdetaykurye d ON d.siparisbaslik_id = b.siparisbaslik_id
       LEFT JOIN sbt_menu y ON y.yemek_id = d.yemek_id;
CREATE VIEW view_kasahareket AS
  SELECT h.kasahareket_id, h.makbuzno, h.makbuztarihi, h.makbuzsaati, h.kasaislemturu_id, t.kasaislemturu, h.kasa_id,
         k.kasaadi, h.hareket_id, r.hareket, h.cari_id, c.carikodu, c.cariadi, h.tutar, h.aciklama
  FROM hrk_kasahareket h LEFT JOIN sbt_kasaislemturu t ON t.kasaislemturu_id = h.kasaislemturu_id
       LEFT JOIN sbt_kasa k ON k.kasa_id = h.kasa_id LEFT JOIN sbt_hareket r ON r.hareket_id = h.hareket_id
       LEFT JOIN tbl_cari c ON c.cari_id = h.cari_id;
-- The balance of a register: collections (type 1) in, payments (type 2) out.
CREATE VIEW view_kasabakiye AS
  SELECT h.kasahareket_id, h.kasa_id, k.kasaadi, h.makbuztarihi,
         CASE WHEN h.kasaislemturu_id = 2 THEN -h.tutar ELSE h.tutar END AS bakiye
  FROM hrk_kasahareket h LEFT JOIN sbt_kasa k ON k.kasa_id = h.kasa_id;

-- First rows: the lookups' ids the code writes (a new table is empty: 1; an order is open: 2, paid: 3; a
-- collection: 1, a payment: 2; admin: 1), the register and account that a courier payment books to (1), and
-- the demo user that the login screen names (code 1, password 1, admin).
INSERT INTO sbt_dolubos VALUES (1, 'Boş'), (2, 'Dolu');
INSERT INTO sbt_odemedurumu VALUES (2, 'Ödenmedi'), (3, 'Ödendi');
INSERT INTO sbt_kasaislemturu VALUES (1, 'Tahsilat'), (2, 'Ödeme');
INSERT INTO sbt_hareket VALUES (1, 'Giriş'), (2, 'Çıkış');
INSERT INTO sbt_kullaniciyetki VALUES (1, 'Yönetici'), (2, 'Kullanıcı');
INSERT INTO sbt_kasa (kasa_id, kasaadi) VALUES (1, 'Merkez Kasa');
INSERT INTO tbl_cari (cari_id, carikodu, cariadi) VALUES (1, '1', 'Peşin Satış');
INSERT INTO tbl_kullanici (kullanicikod, ad, soyad, kullanicisifre, kullaniciyetki_id) VALUES ('1', 'Demo', 'Kullanıcı', '1', 1);
