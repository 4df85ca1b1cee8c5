-- The catalogue that the program reads and writes (database Cdr_library), and the database that
-- the connection string (LocalConnString) names.
CREATE DATABASE IF NOT EXISTS `lowmachinelog` DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS `Cdr_library` DEFAULT CHARACTER SET utf8mb4;

CREATE TABLE IF NOT EXISTS `Cdr_library`.`tbl_cdr_file` (
    `ID` INT AUTO_INCREMENT PRIMARY KEY,
    `Company` VARCHAR(255),
    `Series` VARCHAR(255),
    `FileName` VARCHAR(255),
    `Version` VARCHAR(255),
    `Remark` VARCHAR(255),
    `User` VARCHAR(255),
    `UpdateTime` DATETIME,
    `PreviewPath` VARCHAR(1000)
);

CREATE TABLE IF NOT EXISTS `Cdr_library`.`tbl_model` (
    `ID` INT AUTO_INCREMENT PRIMARY KEY,
    `FID` INT,
    `ModelName` VARCHAR(255),
    `Direction` VARCHAR(50),
    `SizeH` DOUBLE,
    `SizeW` DOUBLE,
    `Color` VARCHAR(50),
    `PanelCount` INT,
    `ShapeNumber` VARCHAR(50),
    `PreviewPath` VARCHAR(1000),
    `LOGO_L` VARCHAR(50),
    `LOGO_L_W` DOUBLE,
    `LOGO_L_H` DOUBLE,
    `LOGO_R` VARCHAR(50),
    `LOGO_R_W` DOUBLE,
    `LOGO_R_H` DOUBLE
);

CREATE TABLE IF NOT EXISTS `Cdr_library`.`tbl_trench` (
    `ID` INT AUTO_INCREMENT PRIMARY KEY,
    `MID` INT,
    `TrenchName` VARCHAR(255),
    `SizeH` DOUBLE,
    `SizeW` DOUBLE,
    `IndexNum` INT
);

CREATE TABLE IF NOT EXISTS `Cdr_library`.`tbl_pattern` (
    `ID` INT AUTO_INCREMENT PRIMARY KEY,
    `FID` INT,
    `PatternName` VARCHAR(255),
    `ShapeNumber` VARCHAR(50),
    `SizeW` DOUBLE,
    `SizeH` DOUBLE,
    `PreviewPath` VARCHAR(1000)
);

CREATE TABLE IF NOT EXISTS `Cdr_library`.`tbl_location` (
    `ID` INT AUTO_INCREMENT PRIMARY KEY,
    `PID` INT,
    `LocationName` VARCHAR(255),
    `Type` INT,
    `SizeH` DOUBLE,
    `SizeW` DOUBLE,
    `IndexNum` INT,
    `lineNumber` VARCHAR(50),
    `KeyGroup` INT
);

CREATE TABLE IF NOT EXISTS `Cdr_library`.`tbl_iconlibrary` (
    `ID` INT AUTO_INCREMENT PRIMARY KEY,
    `IconType` INT,
    `KeyName` VARCHAR(255),
    `FID` INT,
    `Version` VARCHAR(255),
    `PageNumber` INT,
    `LayerNumber` INT,
    `Shapenumber` VARCHAR(50),
    `PreviewPath` VARCHAR(1000),
    `NameCN` VARCHAR(255),
    `NameEn` VARCHAR(255)
);

-- The upload writes an icon's place as Shapenumber "page_layer_shape" and its file as FID; the
-- look-up (Gettbl_iconlibrary) reads Version, PageNumber, LayerNumber and Shapenumber. The row
-- takes its file's version and its place in three parts as it is written.
CREATE TRIGGER IF NOT EXISTS `Cdr_library`.`tbl_iconlibrary_place` BEFORE INSERT ON `Cdr_library`.`tbl_iconlibrary` FOR EACH ROW
    SET NEW.`Version` = (SELECT `Version` FROM `Cdr_library`.`tbl_cdr_file` WHERE `ID` = NEW.`FID`),
        NEW.`PageNumber` = SUBSTRING_INDEX(NEW.`Shapenumber`, '_', 1),
        NEW.`LayerNumber` = SUBSTRING_INDEX(SUBSTRING_INDEX(NEW.`Shapenumber`, '_', 2), '_', -1),
        NEW.`Shapenumber` = SUBSTRING_INDEX(NEW.`Shapenumber`, '_', -1);
