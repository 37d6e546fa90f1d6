-- The Turkish program's database (restaurant) in MariaDB's dialect, loaded by scripts/services.sh
-- with the files of this folder in name order. Each area adds its tables, views and procedures in
-- its own numbered file; a table is created once across all files.

-- Food categories (CategoryForm).
CREATE TABLE sbt_kategori (
  kategori_id INT AUTO_INCREMENT PRIMARY KEY,
  kategori VARCHAR(100)
);
