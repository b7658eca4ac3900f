-- Databáze skladu: pět tabulek datové sady dsData a řádky číselníků, na které se program spoléhá.
CREATE TABLE dbo.tblMerneJednotky (
    ID_Merna_Jed INT NOT NULL PRIMARY KEY,
    Popis NVARCHAR(50) NULL
);
CREATE TABLE dbo.tblStavyPalet (
    ID_Stav_Pa INT NOT NULL PRIMARY KEY,
    Popis NVARCHAR(50) NULL
);
CREATE TABLE dbo.tblTypyPalet (
    ID_Typ_Palety INT NOT NULL PRIMARY KEY,
    Popis NVARCHAR(50) NULL
);
CREATE TABLE dbo.tblMaterial (
    ID_Materialu INT NOT NULL PRIMARY KEY,
    Nazev_Mat NVARCHAR(100) NULL,
    ID_Merna_Jed INT NULL,
    Mnoz_Poj INT NULL,
    Mnoz_Do_Pal INT NULL,
    Koment NTEXT NULL,
    Datum DATETIME NULL
);
CREATE TABLE dbo.tblPalety (
    ID_Palety INT NOT NULL PRIMARY KEY,
    ID_Typ_Palety INT NULL,
    ID_Stav_Pa INT NULL,
    Adr_Ulo NVARCHAR(50) NULL,
    ID_Materialu INT NULL,
    Mnoz_Pa INT NULL,
    Koment NTEXT NULL
);
-- frmPrehPal.StavyPalet: 1 Zaskladněná, 2 Vyskladněná, 3 V dopravě.
INSERT INTO dbo.tblStavyPalet (ID_Stav_Pa, Popis) VALUES (1, N'Zaskladněná');
INSERT INTO dbo.tblStavyPalet (ID_Stav_Pa, Popis) VALUES (2, N'Vyskladněná');
INSERT INTO dbo.tblStavyPalet (ID_Stav_Pa, Popis) VALUES (3, N'V dopravě');
-- Nová paleta dostává typ 1 (frmPrehPal.btnVlozit).
INSERT INTO dbo.tblTypyPalet (ID_Typ_Palety, Popis) VALUES (1, N'EUR paleta');
INSERT INTO dbo.tblTypyPalet (ID_Typ_Palety, Popis) VALUES (2, N'Jednocestná paleta');
INSERT INTO dbo.tblTypyPalet (ID_Typ_Palety, Popis) VALUES (3, N'Gitterbox');
INSERT INTO dbo.tblMerneJednotky (ID_Merna_Jed, Popis) VALUES (1, N'ks');
INSERT INTO dbo.tblMerneJednotky (ID_Merna_Jed, Popis) VALUES (2, N'kg');
INSERT INTO dbo.tblMerneJednotky (ID_Merna_Jed, Popis) VALUES (3, N'm');
INSERT INTO dbo.tblMerneJednotky (ID_Merna_Jed, Popis) VALUES (4, N'l');
