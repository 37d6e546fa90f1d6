-- The EPOS database (FENDEDEX) in MariaDB's dialect, loaded by scripts/services.sh with the
-- files of this folder in name order. Each area adds its tables, views and procedures in its own
-- numbered file; a table is created once across all files.
-- SQL Server's types here: int IDENTITY -> INT AUTO_INCREMENT, nvarchar -> VARCHAR (utf8mb4),
-- bit -> BIT or TINYINT(1) (both come back through the TDS stand-in as bit), money -> DECIMAL(19,4),
-- datetime/smalldatetime -> DATETIME, nvarchar(max)/ntext -> LONGTEXT, image/varbinary(max) -> LONGBLOB.

-- The EPOS screen layout (frmEposScreenMgmt): top-level screens (Parent_id 0) and their categories.
CREATE TABLE ScreenManagement (
  ScreenId INT AUTO_INCREMENT PRIMARY KEY,
  ScreenName VARCHAR(100),
  Category VARCHAR(100),
  Parent_id INT NOT NULL DEFAULT 0,
  Category_Id INT,
  Category_Name VARCHAR(100),
  `Rank` INT
);
