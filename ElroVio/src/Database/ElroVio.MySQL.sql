-- ElroVio: schema of the main database for MariaDB / MySQL (typDatenbank.MySQL).
-- Load it into an empty database chosen by the caller (the script creates no database):
--   mariadb -h127.0.0.1 -uroot <db> < ElroVio.MySQL.sql
-- Server prerequisite: lower_case_table_names=1 (the code mixes StmMWSt/StmMWST, OPZE/opze, ...).
-- Conventions: the first column of every table is its AUTO_INCREMENT key (clsDataOperator writes
-- SELECT @@IDENTITY into Row(0) after an insert); Access booleans are -1/0 in signed SMALLINT;
-- amounts DOUBLE, dates DATETIME, memos LONGTEXT, binary LONGBLOB.
-- The last part inserts the rows the program needs to start and run (Stm* lookups, settings,
-- default print templates).

SET NAMES utf8mb4;
-- CREATE DATABASE IF NOT EXISTS elrovio CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci; USE elrovio;

-- ===================== Faktura =====================
-- R: Invoices. Brutto/PGP/PMWST are query aliases (Rechnungsliste), not columns; MS/Debitor/Status-like names must not collide with KL (unqualified in joins).
-- ev: Cloning/CloneFunctions.vb:91-265; FChild.5.vb:330-380; FChild.6.vb:21-140; SQLEngine/FAKTURA/DataFAKTURA.vb:28-212; SQLEngine/DATEV/DatevStrings.vb:14-23; clsDataFBeleg.vb:42-99
CREATE TABLE IF NOT EXISTS `R` (
  `FID`            INT NOT NULL AUTO_INCREMENT,  -- PK, autonumber; dlgConfID reseeds it
  `RNR`            INT NULL,  -- internal invoice no. (InvoiceGetNextInternRNR)
  `YNR`            INT NULL,  -- yearly no. (InvoiceGetNextYearIndex)
  `ANR`            INT NULL,  -- link to A.FID (0/-1 = none)
  `ABNR`           INT NULL,  -- link to AB.FID
  `PRID`           INT NULL,  -- Projekte.ID
  `KLID`           INT NULL,  -- KL.KLID
  `KLPID`          INT NULL,  -- contact person KL.KLID
  `Kunde`          VARCHAR(255) NULL,
  `Anschrift`      LONGTEXT NULL,  -- memo (MSSQL branch converts nvarchar(2500))
  `Ort`            VARCHAR(255) NULL,
  `Zusatz`         VARCHAR(255) NULL,
  `Objekt`         VARCHAR(255) NULL,
  `Lieferung`      VARCHAR(255) NULL,
  `Datum`          DATETIME NULL,
  `Erstelldatum`   DATETIME NULL,  -- set to Now
  `ZZ`             DATETIME NULL,  -- due date
  `ZZID`           INT NULL,  -- StmZahlungsziel.ZZID
  `ZZSFrist`       INT NULL,  -- Skonto days
  `ZZSSatz`        DOUBLE NULL,  -- Skonto %
  `ZZBez`          VARCHAR(255) NULL,
  `ZuAb`           DOUBLE NULL,  -- document mark-up %
  `ZAunsichtbar`   SMALLINT NULL,
  `setmwst`        DOUBLE NULL,  -- VAT override, NULL = none
  `calcnetto`      SMALLINT NULL,
  `KzFa`           SMALLINT NULL,  -- copied from master row, meaning unknown
  `KS`             INT NULL,  -- copied from master row, meaning unknown
  `KzGlp`          SMALLINT NULL,  -- 0 = flat, -1 = chaptered (Position rows)
  `GesamtPreis`    DOUBLE NULL,  -- gross total
  `MWSTBetrag`     DOUBLE NULL,  -- VAT amount
  `Status`         INT NULL,  -- 1..5, <4 = open, 5 = storno
  `storniert`      SMALLINT NULL,
  `gebucht`        SMALLINT NULL,
  `M`              SMALLINT NULL,  -- dunning allowed flag (-1)
  `V`              INT NULL,  -- StmVorlagen.ID print template
  `Kopftext`       LONGTEXT NULL,  -- TX text (TxT.storeTXT)
  `Fusstext`       LONGTEXT NULL,
  `keyB`           INT NULL,  -- invoice kind (typeInvoice); code checks Columns.Contains -> maybe R only
  `mData`          LONGBLOB NULL,  -- metaInvoiceAccount.ToByte
  `mType`          INT NULL,
  `WorkflowID`     INT NULL,  -- FID of first progressive invoice
  `arfze`          DOUBLE NULL,  -- legacy, in notCopy list / Brutto expression
  `arfmwst`        DOUBLE NULL,  -- legacy
  `ncost`          VARCHAR(50) NULL,  -- cost centre (<=8 chars in UI)
  PRIMARY KEY (`FID`),
  KEY `ix_R_KLID` (`KLID`),
  KEY `ix_R_WorkflowID` (`WorkflowID`),
  KEY `ix_R_PRID` (`PRID`),
  KEY `ix_R_Datum` (`Datum`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- A: Quotes (Angebote). Column set = R (CloneInvoice copies by name, FChild.6 writes the same fields).
-- ev: same as R; SQLEngine/SQLStrings.vb:289; Adressen.5.vb:115; dlgConfID.vb:38
CREATE TABLE IF NOT EXISTS `A` (
  `FID`            INT NOT NULL AUTO_INCREMENT,  -- PK, autonumber; dlgConfID reseeds it
  `RNR`            INT NULL,  -- internal invoice no. (InvoiceGetNextInternRNR)
  `YNR`            INT NULL,  -- yearly no. (InvoiceGetNextYearIndex)
  `ANR`            INT NULL,  -- link to A.FID (0/-1 = none)
  `ABNR`           INT NULL,  -- link to AB.FID
  `PRID`           INT NULL,  -- Projekte.ID
  `KLID`           INT NULL,  -- KL.KLID
  `KLPID`          INT NULL,  -- contact person KL.KLID
  `Kunde`          VARCHAR(255) NULL,
  `Anschrift`      LONGTEXT NULL,  -- memo (MSSQL branch converts nvarchar(2500))
  `Ort`            VARCHAR(255) NULL,
  `Zusatz`         VARCHAR(255) NULL,
  `Objekt`         VARCHAR(255) NULL,
  `Lieferung`      VARCHAR(255) NULL,
  `Datum`          DATETIME NULL,
  `Erstelldatum`   DATETIME NULL,  -- set to Now
  `ZZ`             DATETIME NULL,  -- due date
  `ZZID`           INT NULL,  -- StmZahlungsziel.ZZID
  `ZZSFrist`       INT NULL,  -- Skonto days
  `ZZSSatz`        DOUBLE NULL,  -- Skonto %
  `ZZBez`          VARCHAR(255) NULL,
  `ZuAb`           DOUBLE NULL,  -- document mark-up %
  `ZAunsichtbar`   SMALLINT NULL,
  `setmwst`        DOUBLE NULL,  -- VAT override, NULL = none
  `calcnetto`      SMALLINT NULL,
  `KzFa`           SMALLINT NULL,  -- copied from master row, meaning unknown
  `KS`             INT NULL,  -- copied from master row, meaning unknown
  `KzGlp`          SMALLINT NULL,  -- 0 = flat, -1 = chaptered (Position rows)
  `GesamtPreis`    DOUBLE NULL,  -- gross total
  `MWSTBetrag`     DOUBLE NULL,  -- VAT amount
  `Status`         INT NULL,  -- 1..5, <4 = open, 5 = storno
  `storniert`      SMALLINT NULL,
  `gebucht`        SMALLINT NULL,
  `M`              SMALLINT NULL,  -- dunning allowed flag (-1)
  `V`              INT NULL,  -- StmVorlagen.ID print template
  `Kopftext`       LONGTEXT NULL,  -- TX text (TxT.storeTXT)
  `Fusstext`       LONGTEXT NULL,
  `keyB`           INT NULL,  -- invoice kind (typeInvoice); code checks Columns.Contains -> maybe R only
  `mData`          LONGBLOB NULL,  -- metaInvoiceAccount.ToByte
  `mType`          INT NULL,
  `WorkflowID`     INT NULL,  -- FID of first progressive invoice
  `arfze`          DOUBLE NULL,  -- legacy, in notCopy list / Brutto expression
  `arfmwst`        DOUBLE NULL,  -- legacy
  `ncost`          VARCHAR(50) NULL,  -- cost centre (<=8 chars in UI)
  PRIMARY KEY (`FID`),
  KEY `ix_A_KLID` (`KLID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- AB: Order confirmations. Column set = R.
-- ev: same as R; SQLEngine/SQLStrings.vb:302; Adressen.5.vb:117; dlgConfID.vb:40
CREATE TABLE IF NOT EXISTS `AB` (
  `FID`            INT NOT NULL AUTO_INCREMENT,  -- PK, autonumber; dlgConfID reseeds it
  `RNR`            INT NULL,  -- internal invoice no. (InvoiceGetNextInternRNR)
  `YNR`            INT NULL,  -- yearly no. (InvoiceGetNextYearIndex)
  `ANR`            INT NULL,  -- link to A.FID (0/-1 = none)
  `ABNR`           INT NULL,  -- link to AB.FID
  `PRID`           INT NULL,  -- Projekte.ID
  `KLID`           INT NULL,  -- KL.KLID
  `KLPID`          INT NULL,  -- contact person KL.KLID
  `Kunde`          VARCHAR(255) NULL,
  `Anschrift`      LONGTEXT NULL,  -- memo (MSSQL branch converts nvarchar(2500))
  `Ort`            VARCHAR(255) NULL,
  `Zusatz`         VARCHAR(255) NULL,
  `Objekt`         VARCHAR(255) NULL,
  `Lieferung`      VARCHAR(255) NULL,
  `Datum`          DATETIME NULL,
  `Erstelldatum`   DATETIME NULL,  -- set to Now
  `ZZ`             DATETIME NULL,  -- due date
  `ZZID`           INT NULL,  -- StmZahlungsziel.ZZID
  `ZZSFrist`       INT NULL,  -- Skonto days
  `ZZSSatz`        DOUBLE NULL,  -- Skonto %
  `ZZBez`          VARCHAR(255) NULL,
  `ZuAb`           DOUBLE NULL,  -- document mark-up %
  `ZAunsichtbar`   SMALLINT NULL,
  `setmwst`        DOUBLE NULL,  -- VAT override, NULL = none
  `calcnetto`      SMALLINT NULL,
  `KzFa`           SMALLINT NULL,  -- copied from master row, meaning unknown
  `KS`             INT NULL,  -- copied from master row, meaning unknown
  `KzGlp`          SMALLINT NULL,  -- 0 = flat, -1 = chaptered (Position rows)
  `GesamtPreis`    DOUBLE NULL,  -- gross total
  `MWSTBetrag`     DOUBLE NULL,  -- VAT amount
  `Status`         INT NULL,  -- 1..5, <4 = open, 5 = storno
  `storniert`      SMALLINT NULL,
  `gebucht`        SMALLINT NULL,
  `M`              SMALLINT NULL,  -- dunning allowed flag (-1)
  `V`              INT NULL,  -- StmVorlagen.ID print template
  `Kopftext`       LONGTEXT NULL,  -- TX text (TxT.storeTXT)
  `Fusstext`       LONGTEXT NULL,
  `keyB`           INT NULL,  -- invoice kind (typeInvoice); code checks Columns.Contains -> maybe R only
  `mData`          LONGBLOB NULL,  -- metaInvoiceAccount.ToByte
  `mType`          INT NULL,
  `WorkflowID`     INT NULL,  -- FID of first progressive invoice
  `arfze`          DOUBLE NULL,  -- legacy, in notCopy list / Brutto expression
  `arfmwst`        DOUBLE NULL,  -- legacy
  `ncost`          VARCHAR(50) NULL,  -- cost centre (<=8 chars in UI)
  PRIMARY KEY (`FID`),
  KEY `ix_AB_KLID` (`KLID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ===================== Faktura lines =====================
-- RPosition: Chapters/positions of a document (KzGlp<>0).
-- ev: Cloning/InvoiceBundleCloneOperator.vb:34-38; FChild.8.vb:128-150; sdsInvoiceGrid.4.vb:467
CREATE TABLE IF NOT EXISTS `RPosition` (
  `PID`            INT NOT NULL AUTO_INCREMENT,  -- PK
  `RID`            INT NULL,  -- document FID
  `Nr`             INT NULL,  -- order
  `Bezeichnung`    VARCHAR(255) NULL,
  `Beschreibung`   LONGTEXT NULL,  -- string body
  PRIMARY KEY (`PID`),
  KEY `ix_RPosition_RID` (`RID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- RArtikel: Article lines. Grid also shows NettoA/BruttoA/Img/Bild (computed or from qryimg view).
-- ev: Cloning/InvoiceBundleCloneOperator.vb:34-38; FChild.8.vb:267-318; FChild.9.vb:126-218; modDruck.3.vb
CREATE TABLE IF NOT EXISTS `RArtikel` (
  `AID`           INT NOT NULL AUTO_INCREMENT,  -- PK
  `FNr`           INT NULL,  -- document FID
  `PID`           INT NULL,  -- {T}Position.PID, 0 = none
  `Nr`            INT NULL,
  `ArtID`         INT NULL,  -- catalogue article id
  `Bezeichnung`   LONGTEXT NULL,
  `TextBT`        LONGBLOB NULL,  -- TX text bytes
  `ME`            VARCHAR(50) NULL,  -- unit
  `Anzahl`        DOUBLE NULL,
  `Breite`        DOUBLE NULL,
  `Höhe`          DOUBLE NULL,
  `Dicke`         DOUBLE NULL,
  `StückPreis`    DOUBLE NULL,
  `Netto`         DOUBLE NULL,
  `Brutto`        DOUBLE NULL,
  `MWSt`          DOUBLE NULL,  -- VAT %
  `keyA`          INT NULL,  -- quantity calc type
  `keyP`          INT NULL,  -- price scheme
  `azeit`         DOUBLE NULL,  -- working time
  `BMin`          DOUBLE NULL,  -- minimum billing
  `PG`            INT NULL,  -- price group
  `PGrp`          INT NULL,
  `plID`          INT NULL,  -- price list directory
  `plTyp`         INT NULL,  -- typPreisliste
  `plVersion`     INT NULL,
  `aTyp`          INT NULL,
  `aData`         LONGBLOB NULL,  -- article parameter bytes
  `ErstDat`       DATETIME NULL,
  PRIMARY KEY (`AID`),
  KEY `ix_RArtikel_FNr` (`FNr`),
  KEY `ix_RArtikel_PID` (`PID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- RZuAb: Surcharges/discounts per article line.
-- ev: Cloning/InvoiceBundleCloneOperator.vb:34-38; FChild.6.vb:390-401; FChild.9.vb:209-218; clsClipBeleg.vb:32
CREATE TABLE IF NOT EXISTS `RZuAb` (
  `ZAID`          INT NOT NULL AUTO_INCREMENT,  -- PK
  `Nr`            INT NULL,  -- order (FChild sorts every band by Nr)
  `FNr`           INT NULL,  -- document FID
  `AID`           INT NULL,  -- {T}Artikel.AID
  `Bezeichnung`   VARCHAR(255) NULL,
  `zData`         INT NULL,  -- zuabData enum
  `Anzahl`        DOUBLE NULL,  -- % or qty
  `StückPreis`    DOUBLE NULL,
  `Netto`         DOUBLE NULL,
  `Brutto`        DOUBLE NULL,
  `MWSt`          DOUBLE NULL,
  `keyP`          INT NULL,  -- typPreis
  `ME`            VARCHAR(50) NULL,
  `plID`          INT NULL,
  `plIDS`         INT NULL,
  `plTyp`         INT NULL,
  `ErstDat`       DATETIME NULL,
  PRIMARY KEY (`ZAID`),
  KEY `ix_RZuAb_FNr` (`FNr`),
  KEY `ix_RZuAb_AID` (`AID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- imgR: Images per article line.
-- ev: Cloning/InvoiceBundleCloneOperator.vb:34-38; Cloning/InvoiceBundleCloneOperator.vb:290-301; clsClipBeleg.vb:142-188
CREATE TABLE IF NOT EXISTS `imgR` (
  `id`     INT NOT NULL AUTO_INCREMENT,  -- PK
  `refa`   INT NULL,  -- {T}Artikel.AID
  `img`    LONGBLOB NULL,  -- image bytes
  PRIMARY KEY (`id`),
  KEY `ix_imgR_refa` (`refa`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- APosition: Chapters/positions of a document (KzGlp<>0).
-- ev: SQLEngine/SQLStrings.vb:480; FChild.8.vb:128-150; sdsInvoiceGrid.4.vb:467
CREATE TABLE IF NOT EXISTS `APosition` (
  `PID`            INT NOT NULL AUTO_INCREMENT,  -- PK
  `RID`            INT NULL,  -- document FID
  `Nr`             INT NULL,  -- order
  `Bezeichnung`    VARCHAR(255) NULL,
  `Beschreibung`   LONGTEXT NULL,  -- string body
  PRIMARY KEY (`PID`),
  KEY `ix_APosition_RID` (`RID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- AArtikel: Article lines. Grid also shows NettoA/BruttoA/Img/Bild (computed or from qryimg view).
-- ev: SQLEngine/SQLStrings.vb:480; FChild.8.vb:267-318; FChild.9.vb:126-218; modDruck.3.vb
CREATE TABLE IF NOT EXISTS `AArtikel` (
  `AID`           INT NOT NULL AUTO_INCREMENT,  -- PK
  `FNr`           INT NULL,  -- document FID
  `PID`           INT NULL,  -- {T}Position.PID, 0 = none
  `Nr`            INT NULL,
  `ArtID`         INT NULL,  -- catalogue article id
  `Bezeichnung`   LONGTEXT NULL,
  `TextBT`        LONGBLOB NULL,  -- TX text bytes
  `ME`            VARCHAR(50) NULL,  -- unit
  `Anzahl`        DOUBLE NULL,
  `Breite`        DOUBLE NULL,
  `Höhe`          DOUBLE NULL,
  `Dicke`         DOUBLE NULL,
  `StückPreis`    DOUBLE NULL,
  `Netto`         DOUBLE NULL,
  `Brutto`        DOUBLE NULL,
  `MWSt`          DOUBLE NULL,  -- VAT %
  `keyA`          INT NULL,  -- quantity calc type
  `keyP`          INT NULL,  -- price scheme
  `azeit`         DOUBLE NULL,  -- working time
  `BMin`          DOUBLE NULL,  -- minimum billing
  `PG`            INT NULL,  -- price group
  `PGrp`          INT NULL,
  `plID`          INT NULL,  -- price list directory
  `plTyp`         INT NULL,  -- typPreisliste
  `plVersion`     INT NULL,
  `aTyp`          INT NULL,
  `aData`         LONGBLOB NULL,  -- article parameter bytes
  `ErstDat`       DATETIME NULL,
  PRIMARY KEY (`AID`),
  KEY `ix_AArtikel_FNr` (`FNr`),
  KEY `ix_AArtikel_PID` (`PID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- AZuAb: Surcharges/discounts per article line.
-- ev: SQLEngine/SQLStrings.vb:480; FChild.6.vb:390-401; FChild.9.vb:209-218; clsClipBeleg.vb:32
CREATE TABLE IF NOT EXISTS `AZuAb` (
  `ZAID`          INT NOT NULL AUTO_INCREMENT,  -- PK
  `Nr`            INT NULL,  -- order (FChild sorts every band by Nr)
  `FNr`           INT NULL,  -- document FID
  `AID`           INT NULL,  -- {T}Artikel.AID
  `Bezeichnung`   VARCHAR(255) NULL,
  `zData`         INT NULL,  -- zuabData enum
  `Anzahl`        DOUBLE NULL,  -- % or qty
  `StückPreis`    DOUBLE NULL,
  `Netto`         DOUBLE NULL,
  `Brutto`        DOUBLE NULL,
  `MWSt`          DOUBLE NULL,
  `keyP`          INT NULL,  -- typPreis
  `ME`            VARCHAR(50) NULL,
  `plID`          INT NULL,
  `plIDS`         INT NULL,
  `plTyp`         INT NULL,
  `ErstDat`       DATETIME NULL,
  PRIMARY KEY (`ZAID`),
  KEY `ix_AZuAb_FNr` (`FNr`),
  KEY `ix_AZuAb_AID` (`AID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- imgA: Images per article line.
-- ev: SQLEngine/SQLStrings.vb:480; Cloning/InvoiceBundleCloneOperator.vb:290-301; clsClipBeleg.vb:142-188
CREATE TABLE IF NOT EXISTS `imgA` (
  `id`     INT NOT NULL AUTO_INCREMENT,  -- PK
  `refa`   INT NULL,  -- {T}Artikel.AID
  `img`    LONGBLOB NULL,  -- image bytes
  PRIMARY KEY (`id`),
  KEY `ix_imgA_refa` (`refa`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ABPosition: Chapters/positions of a document (KzGlp<>0).
-- ev: Cloning/InvoiceBundleCloneOperator.vb:51-63; FChild.8.vb:128-150; sdsInvoiceGrid.4.vb:467
CREATE TABLE IF NOT EXISTS `ABPosition` (
  `PID`            INT NOT NULL AUTO_INCREMENT,  -- PK
  `RID`            INT NULL,  -- document FID
  `Nr`             INT NULL,  -- order
  `Bezeichnung`    VARCHAR(255) NULL,
  `Beschreibung`   LONGTEXT NULL,  -- string body
  PRIMARY KEY (`PID`),
  KEY `ix_ABPosition_RID` (`RID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ABArtikel: Article lines. Grid also shows NettoA/BruttoA/Img/Bild (computed or from qryimg view).
-- ev: Cloning/InvoiceBundleCloneOperator.vb:51-63; FChild.8.vb:267-318; FChild.9.vb:126-218; modDruck.3.vb
CREATE TABLE IF NOT EXISTS `ABArtikel` (
  `AID`           INT NOT NULL AUTO_INCREMENT,  -- PK
  `FNr`           INT NULL,  -- document FID
  `PID`           INT NULL,  -- {T}Position.PID, 0 = none
  `Nr`            INT NULL,
  `ArtID`         INT NULL,  -- catalogue article id
  `Bezeichnung`   LONGTEXT NULL,
  `TextBT`        LONGBLOB NULL,  -- TX text bytes
  `ME`            VARCHAR(50) NULL,  -- unit
  `Anzahl`        DOUBLE NULL,
  `Breite`        DOUBLE NULL,
  `Höhe`          DOUBLE NULL,
  `Dicke`         DOUBLE NULL,
  `StückPreis`    DOUBLE NULL,
  `Netto`         DOUBLE NULL,
  `Brutto`        DOUBLE NULL,
  `MWSt`          DOUBLE NULL,  -- VAT %
  `keyA`          INT NULL,  -- quantity calc type
  `keyP`          INT NULL,  -- price scheme
  `azeit`         DOUBLE NULL,  -- working time
  `BMin`          DOUBLE NULL,  -- minimum billing
  `PG`            INT NULL,  -- price group
  `PGrp`          INT NULL,
  `plID`          INT NULL,  -- price list directory
  `plTyp`         INT NULL,  -- typPreisliste
  `plVersion`     INT NULL,
  `aTyp`          INT NULL,
  `aData`         LONGBLOB NULL,  -- article parameter bytes
  `ErstDat`       DATETIME NULL,
  PRIMARY KEY (`AID`),
  KEY `ix_ABArtikel_FNr` (`FNr`),
  KEY `ix_ABArtikel_PID` (`PID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ABZuAb: Surcharges/discounts per article line.
-- ev: Cloning/InvoiceBundleCloneOperator.vb:51-63; FChild.6.vb:390-401; FChild.9.vb:209-218; clsClipBeleg.vb:32
CREATE TABLE IF NOT EXISTS `ABZuAb` (
  `ZAID`          INT NOT NULL AUTO_INCREMENT,  -- PK
  `Nr`            INT NULL,  -- order (FChild sorts every band by Nr)
  `FNr`           INT NULL,  -- document FID
  `AID`           INT NULL,  -- {T}Artikel.AID
  `Bezeichnung`   VARCHAR(255) NULL,
  `zData`         INT NULL,  -- zuabData enum
  `Anzahl`        DOUBLE NULL,  -- % or qty
  `StückPreis`    DOUBLE NULL,
  `Netto`         DOUBLE NULL,
  `Brutto`        DOUBLE NULL,
  `MWSt`          DOUBLE NULL,
  `keyP`          INT NULL,  -- typPreis
  `ME`            VARCHAR(50) NULL,
  `plID`          INT NULL,
  `plIDS`         INT NULL,
  `plTyp`         INT NULL,
  `ErstDat`       DATETIME NULL,
  PRIMARY KEY (`ZAID`),
  KEY `ix_ABZuAb_FNr` (`FNr`),
  KEY `ix_ABZuAb_AID` (`AID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- imgAB: Images per article line.
-- ev: Cloning/InvoiceBundleCloneOperator.vb:51-63; Cloning/InvoiceBundleCloneOperator.vb:290-301; clsClipBeleg.vb:142-188
CREATE TABLE IF NOT EXISTS `imgAB` (
  `id`     INT NOT NULL AUTO_INCREMENT,  -- PK
  `refa`   INT NULL,  -- {T}Artikel.AID
  `img`    LONGBLOB NULL,  -- image bytes
  PRIMARY KEY (`id`),
  KEY `ix_imgAB_refa` (`refa`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- IVCRate: Whole-document rates; Betrag/Art shown in grid are presumably computed by the (missing) clsDataPositionen.
-- ev: sdsInvoiceGrid.4.vb:468; dlgFChildRates.vb:168-225; modDruck.2.vb:218-230
CREATE TABLE IF NOT EXISTS `IVCRate` (
  `ID`            INT NOT NULL AUTO_INCREMENT,  -- PK (assumed)
  `FID`           INT NULL,
  `TPIVC`         INT NULL,  -- typFaktura index
  `Bezeichnung`   VARCHAR(255) NULL,
  `Satz`          DOUBLE NULL,  -- rate %, negative = discount
  PRIMARY KEY (`ID`),
  KEY `ix_IVCRate_FID` (`FID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ===================== Faktura =====================
-- RStorno: Cancellation date per invoice.
-- ev: clsStorno.vb:7-36; SQLEngine/DATEV/DatevStrings.vb:187; SQLEngine/FAKTURA/DataFAKTURA.vb:181
CREATE TABLE IF NOT EXISTS `RStorno` (
  `ID`      INT NOT NULL AUTO_INCREMENT,  -- PK (assumed; single-arg speichern writes @@IDENTITY into column 0)
  `FID`     INT NULL,  -- R.FID
  `Datum`   DATETIME NULL,
  PRIMARY KEY (`ID`),
  KEY `ix_RStorno_FID` (`FID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ===================== Payments =====================
-- OPZE: Incoming payments. Kontobezeichnung/SKNR/FIDF/JNR/RNRF are aliases or computed columns.
-- ev: SQLEngine/SQLStrings.vb:725 (TableColumnsOPZE); priveVio/drabetroZahlungsverkehr/CashPayment.vb:70-90; priveVio/drabetroZahlungsverkehr/RechnungsOP.vb:151-166
CREATE TABLE IF NOT EXISTS `OPZE` (
  `ZID`       INT NOT NULL AUTO_INCREMENT,  -- PK
  `TZID`      INT NULL,  -- kind: 3 dunning fee, 4 revenue, 7 write-off, 20 credit, 21 deduction
  `FID`       INT NULL,  -- R.FID
  `ARFID`     INT NULL,  -- R.FID of partial invoice
  `Konto`     INT NULL,  -- StmBank.BID
  `Betrag`    DOUBLE NULL,
  `SK`        VARCHAR(50) NULL,  -- ledger account (StmKasseSK.Konto, text)
  `Skonto`    DOUBLE NULL,
  `Datum`     DATETIME NULL,
  `MWST`      DOUBLE NULL,  -- VAT %
  `Vermerk`   VARCHAR(255) NULL,
  `ErstDat`   DATETIME NULL,
  PRIMARY KEY (`ZID`),
  KEY `ix_OPZE_FID` (`FID`),
  KEY `ix_OPZE_ARFID` (`ARFID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- OPMahn: Dunning letters.
-- ev: clsDataMahn.vb:72-146; modDruck.6.vb:21-48; MW.2.vb:119-135
CREATE TABLE IF NOT EXISTS `OPMahn` (
  `MID`         INT NOT NULL AUTO_INCREMENT,  -- PK
  `FID`         INT NULL,  -- R.FID
  `ARFID`       INT NULL,
  `MKey`        INT NULL,  -- StmMahnverfahren.MS
  `Stufe`       INT NULL,
  `Datum`       DATETIME NULL,
  `Zins`        DOUBLE NULL,
  `Geb`         DOUBLE NULL,
  `Satz`        DOUBLE NULL,
  `OP`          DOUBLE NULL,
  `MGeb`        DOUBLE NULL,
  `MZins`       DOUBLE NULL,
  `ZE`          DOUBLE NULL,
  `ZESk`        DOUBLE NULL,
  `ZEA`         DOUBLE NULL,
  `ZEM`         DOUBLE NULL,
  `Anschrift`   LONGTEXT NULL,
  `Anmerkung`   LONGTEXT NULL,
  PRIMARY KEY (`MID`),
  KEY `ix_OPMahn_FID` (`FID`),
  KEY `ix_OPMahn_ARFID` (`ARFID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Zahlungen: Outgoing payments (Zahlungsausgang).
-- ev: dlgZV.3.vb:81-169; SQLEngine/DATEV/DatevStrings.vb:270-400; ZV.4.vb:100-105
CREATE TABLE IF NOT EXISTS `Zahlungen` (
  `Beleg`              INT NOT NULL AUTO_INCREMENT,  -- PK (dlgZV.3 reads rw("Beleg") after save)
  `Datum`              DATETIME NULL,
  `RDatum`             DATETIME NULL,  -- supplier invoice date
  `RNR`                VARCHAR(255) NULL,  -- supplier invoice no. (text)
  `Lieferant`          VARCHAR(255) NULL,
  `LFNR`               VARCHAR(50) NULL,  -- creditor no. as text (len(), clng(), convert(bigint))
  `Betrag`             DOUBLE NULL,
  `MWST`               DOUBLE NULL,  -- VAT amount (MwSt = same column)
  `Konto`              INT NULL,  -- StmBank.BID
  `SK`                 VARCHAR(50) NULL,
  `Kontobezeichnung`   VARCHAR(255) NULL,  -- uncertain: dlgZV.3 writes it, may be an alias
  `Vermerk`            VARCHAR(255) NULL,
  `ncost`              VARCHAR(50) NULL,
  `ErstDat`            DATETIME NULL,
  PRIMARY KEY (`Beleg`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Kasse: Cash book.
-- ev: priveVio/drabetroZahlungsverkehr/CashPayment.vb:98-121; clsDataKasse.vb:65-178; SQLEngine/DATEV/DatevStrings.vb:474; modDruck.6.vb:294-383
CREATE TABLE IF NOT EXISTS `Kasse` (
  `Beleg`          INT NOT NULL AUTO_INCREMENT,  -- PK (speichern(..,"Beleg"))
  `Datum`          DATETIME NULL,
  `Einnahme`       DOUBLE NULL,
  `Ausgabe`        DOUBLE NULL,
  `Buchungstext`   VARCHAR(255) NULL,
  `MWST`           DOUBLE NULL,  -- VAT %
  `UST`            DOUBLE NULL,
  `VST`            DOUBLE NULL,
  `Konto`          INT NULL,  -- StmKasseSK.ID
  `ID`             INT NULL,  -- R.FID of paid invoice
  PRIMARY KEY (`Beleg`),
  KEY `ix_Kasse_Datum` (`Datum`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- KasseVorlagen: Cash-book booking templates (Kasse form, templates tab).
-- ev: Kasse.Code.vb (loadTemplates, UltraToolbarsManager2_ToolClick VNeu, takeTemplate)
CREATE TABLE IF NOT EXISTS `KasseVorlagen` (
  `ID`             INT NOT NULL AUTO_INCREMENT,  -- PK (speichern(..,"ID"))
  `Buchungstext`   VARCHAR(255) NULL,
  `Einnahme`       DOUBLE NULL,
  `Ausgabe`        DOUBLE NULL,
  `Konto`          INT NULL,  -- StmKasseSK.ID
  `MWST`           DOUBLE NULL,
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- KasseUser: Cash-book login registry.
-- ev: SQLEngine/SQLStrings.vb:696-709; clsDataKasse.vb:495-505
CREATE TABLE IF NOT EXISTS `KasseUser` (
  `ID`      INT NOT NULL AUTO_INCREMENT,  -- PK (added; code only inserts uname)
  `uname`   VARCHAR(255) NULL,  -- machine name
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ===================== Addresses =====================
-- KL: Customers/suppliers/persons. "Bezeichnung" is a computed column added by the missing clsFakturaBaseData.
-- ev: clsKontakt.vb:85-490; templateKontakt.3.vb:90-310; SQLEngine/ADDRESSES/AddressStrings.vb:11-105; SQLEngine/DATEV/DatevStrings.vb:229-250
CREATE TABLE IF NOT EXISTS `KL` (
  `KLID`         INT NOT NULL AUTO_INCREMENT,  -- PK, dlgConfID reseeds
  `KNR`          INT NULL,  -- customer flag/number (-1/0; "KNR>0")
  `LFNr`         INT NULL,  -- supplier flag/number (LFNR in DATEV)
  `KzFirma`      SMALLINT NULL,
  `AnrID`        INT NULL,  -- StmAnrede.AnrID
  `Titel`        VARCHAR(100) NULL,
  `Firma`        VARCHAR(255) NULL,
  `Zusatz`       VARCHAR(255) NULL,
  `Nachname`     VARCHAR(255) NULL,
  `Vorname`      VARCHAR(255) NULL,
  `Strasse`      VARCHAR(255) NULL,  -- (Access/MSSQL FirmenKunden query says Straße)
  `PF`           VARCHAR(50) NULL,  -- P.O. box
  `PLZ`          VARCHAR(20) NULL,
  `Ort`          VARCHAR(255) NULL,
  `Land`         VARCHAR(100) NULL,  -- StmLKZ via combo, stored as value/text
  `Geburtstag`   DATETIME NULL,
  `Bemerkung`    LONGTEXT NULL,
  `Debitor`      INT NULL,
  `Kreditor`     INT NULL,
  `KatA`         INT NULL,  -- StmKatA.ID
  `KatB`         VARCHAR(255) NULL,
  `USID`         VARCHAR(50) NULL,  -- VAT id
  `ZuAb`         DOUBLE NULL,
  `PG`           INT NULL,  -- price group
  `ZZID`         INT NULL,  -- StmZahlungsziel.ZZID
  `MS`           INT NULL,  -- StmMahnverfahren.MS
  `kStatus`      INT NULL,  -- StmEinstellungen.ID of contact status
  `KzAktiv`      SMALLINT NULL,
  `KzR`          SMALLINT NULL,
  `ErstDat`      DATETIME NULL,
  `datevdeb`     INT NULL,  -- DATEV export flag
  `datevcred`    INT NULL,
  PRIMARY KEY (`KLID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- vzkontakt: Contact-person links.
-- ev: templateKontakt.3.vb:162-382; sdsProxyAnsprechpartner.vb:199-265; Adressen.5.vb:132-136
CREATE TABLE IF NOT EXISTS `vzkontakt` (
  `ID`          INT NOT NULL AUTO_INCREMENT,  -- PK (assumed)
  `KID`         INT NULL,  -- person KL.KLID
  `RID`         INT NULL,  -- company KL.KLID
  `TypR`        INT NULL,  -- 1 = contact person
  `Anmerkung`   VARCHAR(255) NULL,
  PRIMARY KEY (`ID`),
  KEY `ix_vzkontakt_KID` (`KID`),
  KEY `ix_vzkontakt_RID` (`RID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- vzbank: Bank accounts of contacts.
-- ev: clsKontakt.vb:56-66; sdsProxyBank.vb:59-110; Adressen.5.vb:140
CREATE TABLE IF NOT EXISTS `vzbank` (
  `ID`            INT NOT NULL AUTO_INCREMENT,  -- PK (assumed)
  `KID`           INT NULL,  -- KL.KLID
  `Bank`          VARCHAR(255) NULL,
  `BLZ`           VARCHAR(50) NULL,
  `Konto`         VARCHAR(50) NULL,
  `Bemerkungen`   VARCHAR(255) NULL,
  PRIMARY KEY (`ID`),
  KEY `ix_vzbank_KID` (`KID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Verbindungen: Phone numbers/e-mail. LVN/LVNB are computed display columns.
-- ev: SQLEngine/ADDRESSES/AddressStrings.vb:68-80; sdsProxyPhones.vb; dlgKontakt.3.vb:90-240
CREATE TABLE IF NOT EXISTS `Verbindungen` (
  `ID`            INT NOT NULL AUTO_INCREMENT,  -- PK
  `KID`           INT NULL,  -- KL.KLID
  `Typ`           INT NULL,  -- phone/fax/mail/...
  `Vorwahl`       VARCHAR(50) NULL,
  `Nummer`        VARCHAR(255) NULL,
  `Bezeichnung`   VARCHAR(255) NULL,
  `Internet`      VARCHAR(255) NULL,
  `DW`            VARCHAR(50) NULL,
  `LV`            VARCHAR(50) NULL,
  PRIMARY KEY (`ID`),
  KEY `ix_Verbindungen_KID` (`KID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- vzclient: Project participants (ProjectClients, class missing).
-- ev: Adressen.5.vb:123-124; FListe.6.vb:415-419; FListe.7.vb:301; dlgProjekt.vb:61-69
CREATE TABLE IF NOT EXISTS `vzclient` (
  `ID`          INT NOT NULL AUTO_INCREMENT,  -- PK (assumed)
  `PRID`        INT NULL,  -- Projekte.ID (assumed)
  `pid`         INT NULL,  -- KL.KLID
  `kid`         INT NULL,  -- contact KL.KLID
  `anmerkung`   VARCHAR(255) NULL,
  PRIMARY KEY (`ID`),
  KEY `ix_vzclient_PRID` (`PRID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- libphonefavs: Phone favourites.
-- ev: clsDataPhoneFavorites.vb:5-75
CREATE TABLE IF NOT EXISTS `libphonefavs` (
  `ID`    INT NOT NULL AUTO_INCREMENT,  -- PK (assumed)
  `gid`   INT NULL,  -- group = StmEinstellungen.ID
  `cid`   INT NULL,  -- KL.KLID
  PRIMARY KEY (`ID`),
  KEY `ix_libphonefavs_gid` (`gid`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Projekte: Projects.
-- ev: dlgProjekt.vb:208-289; SQLEngine/SQLStrings.vb:539-544; Adressen.5.vb:121
CREATE TABLE IF NOT EXISTS `Projekte` (
  `ID`             INT NOT NULL AUTO_INCREMENT,  -- PK, dlgConfID reseeds
  `Projekt`        VARCHAR(255) NULL,
  `Beschreibung`   LONGTEXT NULL,
  `KLID`           INT NULL,
  `KLPID`          INT NULL,
  `Status`         SMALLINT NULL,  -- checkbox
  `erstellt`       DATETIME NULL,
  `Plan`           DOUBLE NULL,
  `nPlan`          DOUBLE NULL,
  `Von`            DATETIME NULL,
  `Bis`            DATETIME NULL,
  `TP`             INT NULL,  -- always 0
  `ncost`          VARCHAR(50) NULL,
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- TSK: Correspondence/task archive (clsDataTask missing: more columns likely).
-- ev: DataBaseUpdate/SpecialUpdates/modSpecialUpdate.vb:41-59; FListe.8.vb:103-334; Adressen.5.vb:127
CREATE TABLE IF NOT EXISTS `TSK` (
  `id`            INT NOT NULL AUTO_INCREMENT,  -- PK
  `TPTSK`         INT NULL,  -- task type
  `TPVZ`          INT NULL,  -- owner type
  `IDVZ`          INT NULL,  -- owner id
  `Bezeichnung`   VARCHAR(255) NULL,
  `BT`            LONGBLOB NULL,  -- letter bytes
  `Erstellt`      DATETIME NULL,
  PRIMARY KEY (`id`),
  KEY `ix_TSK_IDVZ` (`IDVZ`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ===================== Price list =====================
-- Wgp: Price-list registry; a tp=0 row ("Eigene Artikel") is expected.
-- ev: clsDataPreislisten.vb:30-110,267,372-450
-- seed needed: 1 row tp=0
CREATE TABLE IF NOT EXISTS `Wgp` (
  `WgpID`         INT NOT NULL AUTO_INCREMENT,  -- PK
  `Warengruppe`   VARCHAR(255) NULL,
  `Sort`          INT NULL,
  `list`          SMALLINT NULL,
  `tp`            SMALLINT NULL,  -- 0 own, 1 local .art, 2 extern
  `Stand`         DATETIME NULL,
  `btinfo`        LONGBLOB NULL,
  `Version`       INT NULL,
  `Revision`      VARCHAR(255) NULL,  -- (files spell it Revison)
  PRIMARY KEY (`WgpID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Produkt: Product groups.
-- ev: clsDataPreislisten.vb:268; SQLEngine/SQLStrings.vb:555
CREATE TABLE IF NOT EXISTS `Produkt` (
  `ProID`        INT NOT NULL AUTO_INCREMENT,  -- PK
  `Produkt`      VARCHAR(255) NULL,
  `Zusatztext`   VARCHAR(255) NULL,
  `Gruppe`       VARCHAR(255) NULL,
  `keyS`         INT NULL,
  PRIMARY KEY (`ProID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Artikel: Central articles (same layout as .art files). EKB/VKB are computed.
-- ev: clsDataPreislisten.vb:263,280-300; clsDataArtikelliste.vb:382-1009; Fkts.vb:1108
CREATE TABLE IF NOT EXISTS `Artikel` (
  `AID`           INT NOT NULL AUTO_INCREMENT,  -- PK
  `WgpID`         INT NULL,
  `ProID`         INT NULL,
  `Bezeichnung`   LONGTEXT NULL,
  `MWST`          DOUBLE NULL,
  `ME`            VARCHAR(255) NULL,
  `EK`            DOUBLE NULL,
  `VK`            DOUBLE NULL,
  `keyP`          VARCHAR(50) NULL,  -- text: update sets keyP='2'
  `keyA`          SMALLINT NULL,
  `keyS`          SMALLINT NULL,
  `VKRW`          SMALLINT NULL,  -- ArtikelRWP.ID
  `keyZ`          SMALLINT NULL,
  `EAN`           VARCHAR(30) NULL,
  `DIN`           VARCHAR(50) NULL,
  `Dicke`         DOUBLE NULL,
  `Lieferant`     INT NULL,
  `ANr`           VARCHAR(255) NULL,
  `BestellNr`     VARCHAR(255) NULL,
  `Bemerkung`     LONGTEXT NULL,
  `Datum`         DATETIME NULL,
  `gelistet`      SMALLINT NULL,
  `BestellMin`    DOUBLE NULL,  -- only in ArtikelSettings defaults
  `VKKZ`          SMALLINT NULL,  -- legacy, Fkts.vb:1108 XML export
  PRIMARY KEY (`AID`),
  KEY `ix_Artikel_ProID` (`ProID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ArtikelSettings: Grid column settings; loaded at price-list open.
-- ev: clsDataPreislisten.vb:266; clsDataArtikelliste.vb:410-421,1030-1041
-- seed needed: rows per addDefinitionRow list
CREATE TABLE IF NOT EXISTS `ArtikelSettings` (
  `ID`           INT NOT NULL AUTO_INCREMENT,  -- PK
  `colname`      VARCHAR(255) NULL,
  `colcaption`   VARCHAR(255) NULL,
  `colinfo`      VARCHAR(255) NULL,
  `colhide`      SMALLINT NULL,
  `isbool`       SMALLINT NULL,
  `isbasic`      SMALLINT NULL,
  `inmask`       VARCHAR(255) NULL,
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ArtikelVKS: Price scales.
-- ev: clsDataPreislisten.vb:271; clsPreislistenBase.vb:139-290; sdsArtikelVKS.vb
CREATE TABLE IF NOT EXISTS `ArtikelVKS` (
  `ID`      INT NOT NULL AUTO_INCREMENT,  -- PK
  `AID`     INT NULL,
  `B`       DOUBLE NULL,
  `H`       DOUBLE NULL,
  `K`       DOUBLE NULL,
  `PG`      INT NULL,
  `Preis`   DOUBLE NULL,
  `Datum`   DATETIME NULL,
  PRIMARY KEY (`ID`),
  KEY `ix_ArtikelVKS_AID` (`AID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ArtikelRWP: Guide-value prices.
-- ev: clsDataPreislisten.vb:272; clsDataArtikelliste.vb:717
CREATE TABLE IF NOT EXISTS `ArtikelRWP` (
  `ID`             INT NOT NULL AUTO_INCREMENT,  -- PK
  `Preiseinheit`   VARCHAR(255) NULL,
  `Bezeichnung`    VARCHAR(255) NULL,
  `Netto`          DOUBLE NULL,
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Bilder: Article pictures.
-- ev: clsDataPreislisten.vb:265; clsDataArtikelliste.vb:849-949
CREATE TABLE IF NOT EXISTS `Bilder` (
  `ID`          INT NOT NULL AUTO_INCREMENT,  -- PK
  `AID`         INT NULL,
  `Bild`        LONGBLOB NULL,
  `Bemerkung`   LONGTEXT NULL,
  PRIMARY KEY (`ID`),
  KEY `ix_Bilder_AID` (`AID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ZuAbschlag: Surcharge catalogue (extern lists add TID).
-- ev: clsDataPreislisten.vb:270; clsDataArtikelliste.vb:267
CREATE TABLE IF NOT EXISTS `ZuAbschlag` (
  `ID`            INT NOT NULL AUTO_INCREMENT,  -- PK
  `Bezeichnung`   LONGTEXT NULL,
  `Bemerkung`     LONGTEXT NULL,
  `Betrag`        DOUBLE NULL,
  `keyz`          SMALLINT NULL,
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ===================== Master data =====================
-- StmEinstellungen: Global settings (CFG.Globale.TBL), cost centres, contact status, phone groups.
-- ev: clsDataKasse.vb:44-52,562-682; frmStamm.3.vb:62-240; MyStartOperations/modActivation.vb:21; sdsConfiguration/MiscFunctions.vb:16-95
-- seed needed: settings rows (unknown full list)
CREATE TABLE IF NOT EXISTS `StmEinstellungen` (
  `ID`            INT NOT NULL AUTO_INCREMENT,  -- PK
  `K`             INT NULL,  -- setting kind (typConfiguration / listen enum)
  `Bezeichnung`   VARCHAR(255) NULL,  -- key name e.g. KassenAnfangsBestand, fixKasse
  `Wert`          VARCHAR(255) NULL,
  `IVal`          INT NULL,
  `SVal`          VARCHAR(255) NULL,  -- assumed (twin of mail-DB table)
  `DTVal`         DATETIME NULL,  -- assumed
  `MVal`          LONGTEXT NULL,  -- assumed
  `BVal`          LONGBLOB NULL,  -- K=-1: licence limits; contact-status icons
  PRIMARY KEY (`ID`),
  KEY `ix_StmEinstellungen_K` (`K`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmVorlagen: Print templates; printing needs them.
-- ev: frmDruckvorlagen.3.vb:27-378; frmLabelPrint.vb:114-220; DataBaseUpdate/SpecialUpdates/modSpecialUpdate.vb:16-26
-- seed needed: print templates (content not in repo)
CREATE TABLE IF NOT EXISTS `StmVorlagen` (
  `ID`             INT NOT NULL AUTO_INCREMENT,  -- PK
  `Bezeichnung`    VARCHAR(255) NULL,
  `Typ`            INT NULL,  -- 0 = manufacturer template, 4/5 special
  `TypCopy`        INT NULL,
  `S`              INT NULL,
  `Spalten`        VARCHAR(255) NULL,
  `Zeilen`         VARCHAR(255) NULL,
  `Format1`        VARCHAR(255) NULL,
  `TypSumme`       VARCHAR(255) NULL,
  `Beschreibung`   LONGTEXT NULL,
  `Vorlage`        LONGTEXT NULL,  -- TX Text Control document
  `TmplData`       LONGBLOB NULL,  -- label raster
  `MatchCode`      VARCHAR(10) NULL,  -- text module code: dlgSelectionGrid (Matchcodes), Druck's F3 popup
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmZahlungsziel: Payment terms.
-- ev: FChild.6.vb:84-90,327; FChild.7.vb:154-168; clsDataFBeleg.vb:340; SGrid loadDataCombo(...,2,"ZZID")
-- seed needed: >=1 row (default ZZID)
CREATE TABLE IF NOT EXISTS `StmZahlungsziel` (
  `ZZID`               INT NOT NULL AUTO_INCREMENT,  -- PK
  `Zahlungsziel`       INT NULL,  -- days
  `ZahlungszielText`   VARCHAR(255) NULL,  -- display column #2
  `Skontofrist`        INT NULL,
  `Skontosatz`         DOUBLE NULL,
  `Berechnung`         INT NULL,
  `keyPM`              INT NULL,  -- payment mode
  PRIMARY KEY (`ZZID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmMahnverfahren: Dunning procedures; MS<=1 is the system "none" row (filter MS>1).
-- ev: clsDataMahn.vb:104-115; frmStamm.2.vb:433-455; templateKontakt.2.vb:290
-- seed needed: MS=1 system row
CREATE TABLE IF NOT EXISTS `StmMahnverfahren` (
  `MS`              INT NOT NULL AUTO_INCREMENT,  -- PK
  `Mahnverfahren`   VARCHAR(255) NULL,  -- display column #1
  `ZinsStufe`       INT NULL,
  PRIMARY KEY (`MS`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmMahnStufen: Dunning levels.
-- ev: clsDataMahn.vb:28-103,466-473; modDruck.6.vb:66-80; frmStamm.vb:327-372
CREATE TABLE IF NOT EXISTS `StmMahnStufen` (
  `ID`          INT NOT NULL AUTO_INCREMENT,  -- PK
  `MS`          INT NULL,
  `Stufe`       INT NULL,
  `Mahnstufe`   VARCHAR(255) NULL,
  `Betrag`      DOUBLE NULL,  -- fee
  `Frist`       INT NULL,  -- days
  `Kopf`        LONGTEXT NULL,
  `Fuss`        LONGTEXT NULL,
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmKasseSK: Ledger accounts (SachKonten).
-- ev: SQLEngine/Payments/DataPayments.vb:17; SQLEngine/DATEV/DatevStrings.vb:133,414,474; frmStamm.3.vb:137-160; clsDataKasse.vb:706-722
CREATE TABLE IF NOT EXISTS `StmKasseSK` (
  `ID`            INT NOT NULL AUTO_INCREMENT,  -- PK
  `Konto`         VARCHAR(50) NULL,  -- account no. (text, compared with OPZE.SK)
  `Bezeichnung`   VARCHAR(255) NULL,
  `MWST`          DOUBLE NULL,
  `aktiv`         SMALLINT NULL,
  `Vorgang`       INT NULL,  -- -1 = expense, NULL = revenue deduction; else invoice kind
  `keyauto`       INT NULL,
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmMWSt: VAT rates (queries spell StmMWSt and StmMWST).
-- ev: frmStamm.3.vb:7-60; SQLEngine/DATEV/DatevStrings.vb:414,474
-- seed needed: 19 / 7 / 0
CREATE TABLE IF NOT EXISTS `StmMWSt` (
  `MWID`   INT NOT NULL AUTO_INCREMENT,  -- PK, hidden
  `MWST`   DOUBLE NULL,  -- rate, display column #1
  `dtks`   INT NULL,  -- DATEV key input tax
  `dtkh`   INT NULL,  -- DATEV key output tax
  PRIMARY KEY (`MWID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmBank: Own bank accounts; BID<=1 hidden system row.
-- ev: clsDataBank.vb:4-30; frmStamm.vb:188-191; ZV.2.vb:32
-- seed needed: BID=1 system row
CREATE TABLE IF NOT EXISTS `StmBank` (
  `BID`     INT NOT NULL AUTO_INCREMENT,  -- PK
  `Bank`    VARCHAR(255) NULL,
  `Konto`   VARCHAR(50) NULL,
  `BLZ`     VARCHAR(50) NULL,  -- assumed
  `aktiv`   SMALLINT NULL,
  PRIMARY KEY (`BID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmAnrede: Salutations; AnrID<5 are system rows.
-- ev: frmStamm.2.vb:460-470; Adressen.3.vb:43; templateKontakt.3.vb:423
-- seed needed: AnrID 1-4
CREATE TABLE IF NOT EXISTS `StmAnrede` (
  `AnrID`    INT NOT NULL AUTO_INCREMENT,  -- PK
  `Anrede`   VARCHAR(255) NULL,  -- display column #1
  `keyF`     SMALLINT NULL,  -- company salutation flag
  `BriefAnrede` VARCHAR(255) NULL,  -- letter salutation; dlgLetter.vb:318-346, frmStamm.2.vb:154
  PRIMARY KEY (`AnrID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmTitel: Academic titles.
-- ev: templateKontakt.2.vb:294; frmStamm.vb:214
CREATE TABLE IF NOT EXISTS `StmTitel` (
  `ID`      INT NOT NULL AUTO_INCREMENT,  -- PK
  `Kurz`    VARCHAR(50) NULL,  -- column #1 name unknown
  `Titel`   VARCHAR(100) NULL,  -- display column #2
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmKatA: Contact category A.
-- ev: templateKontakt.2.vb:291; frmStamm.vb:195
CREATE TABLE IF NOT EXISTS `StmKatA` (
  `ID`            INT NOT NULL AUTO_INCREMENT,  -- PK
  `Bezeichnung`   VARCHAR(255) NULL,  -- display column #1, name unknown
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- StmLKZ: Countries.
-- ev: templateKontakt.2.vb:292; dlgEinstellungen_Allgemein.vb:132
CREATE TABLE IF NOT EXISTS `StmLKZ` (
  `ID`     INT NOT NULL AUTO_INCREMENT,  -- PK
  `Land`   VARCHAR(255) NULL,  -- display column #1, name unknown
  `LKZ`    VARCHAR(10) NULL,  -- assumed
  PRIMARY KEY (`ID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- ===================== Views (Access saved queries the code joins) =====================
-- qryimgR: clsClipBeleg.vb:35 joins qryimgR.refa, filters Bild>0
CREATE OR REPLACE VIEW `qryimgR` AS select refa, count(*) as Bild from imgR group by refa;
-- qryimgA: assumed twin for quotes
CREATE OR REPLACE VIEW `qryimgA` AS select refa, count(*) as Bild from imgA group by refa;
-- qryimgAB: assumed twin for orders
CREATE OR REPLACE VIEW `qryimgAB` AS select refa, count(*) as Bild from imgAB group by refa;


-- ===================== Rows the program needs =====================
-- Salutations: AnrID 1-4 are system rows (frmStamm keeps them); keyF = company salutation.
INSERT INTO `StmAnrede` (`AnrID`, `Anrede`, `keyF`, `BriefAnrede`) VALUES
  (1, 'Firma', -1, 'Sehr geehrte Damen und Herren,'), (2, 'Herr', 0, 'Sehr geehrter Herr'), (3, 'Frau', 0, 'Sehr geehrte Frau'), (4, 'Familie', 0, 'Sehr geehrte Familie');

INSERT INTO `StmTitel` (`ID`, `Kurz`, `Titel`) VALUES
  (1, 'Dr.', 'Dr.'), (2, 'Prof.', 'Prof.'), (3, 'Prof. Dr.', 'Prof. Dr.'), (4, 'Dipl.-Ing.', 'Dipl.-Ing.');

-- Contact categories (KL.KatA)
INSERT INTO `StmKatA` (`ID`, `Bezeichnung`) VALUES
  (1, 'Kunde'), (2, 'Lieferant'), (3, 'Interessent'), (4, 'Sonstige');

INSERT INTO `StmLKZ` (`ID`, `Land`, `LKZ`) VALUES
  (1, 'Deutschland', 'D'), (2, 'Österreich', 'A'), (3, 'Schweiz', 'CH'), (4, 'Niederlande', 'NL'),
  (5, 'Belgien', 'B'), (6, 'Frankreich', 'F'), (7, 'Luxemburg', 'L'), (8, 'Polen', 'PL'),
  (9, 'Tschechien', 'CZ'), (10, 'Dänemark', 'DK'), (11, 'Italien', 'I');

-- VAT rates (DATEV keys for input/output tax)
INSERT INTO `StmMWSt` (`MWID`, `MWST`, `dtks`, `dtkh`) VALUES
  (1, 19, 9, 3), (2, 7, 8, 2), (3, 0, 0, 0);

-- Payment terms (ZZID 1 = default CFG.Globale.kontaktDefaultZahlungsZiel)
INSERT INTO `StmZahlungsziel` (`ZZID`, `Zahlungsziel`, `ZahlungszielText`, `Skontofrist`, `Skontosatz`, `Berechnung`, `keyPM`) VALUES
  (1, 14, 'zahlbar innerhalb von 14 Tagen ohne Abzug', 0, 0, 0, 0),
  (2, 30, 'zahlbar innerhalb von 30 Tagen ohne Abzug', 0, 0, 0, 0),
  (3, 30, 'zahlbar innerhalb von 10 Tagen mit 2 % Skonto oder 30 Tagen ohne Abzug', 10, 2, 0, 0),
  (4, 0, 'zahlbar sofort ohne Abzug', 0, 0, 0, 0),
  (5, 0, 'Barzahlung', 0, 0, 0, 1);

-- Dunning procedures: MS 1 is the hidden system row "no dunning" (filter MS>1)
INSERT INTO `StmMahnverfahren` (`MS`, `Mahnverfahren`, `ZinsStufe`) VALUES
  (1, 'kein Mahnverfahren', 0), (2, 'Standard-Mahnverfahren', 3), (3, 'Mahnverfahren ohne Gebühren', 0);

INSERT INTO `StmMahnStufen` (`ID`, `MS`, `Stufe`, `Mahnstufe`, `Betrag`, `Frist`, `Kopf`, `Fuss`) VALUES
  (1, 2, 1, 'Zahlungserinnerung', 0, 10, NULL, NULL),
  (2, 2, 2, '1. Mahnung', 5, 10, NULL, NULL),
  (3, 2, 3, '2. Mahnung', 10, 7, NULL, NULL),
  (4, 2, 4, 'Letzte Mahnung', 15, 7, NULL, NULL),
  (5, 3, 1, 'Zahlungserinnerung', 0, 10, NULL, NULL),
  (6, 3, 2, 'Mahnung', 0, 10, NULL, NULL);

-- Banks: BID 1 is the hidden system row (cash, filter BID>1)
INSERT INTO `StmBank` (`BID`, `Bank`, `Konto`, `BLZ`, `aktiv`) VALUES
  (1, 'Kasse', '1000', '', -1), (2, 'Hausbank', '1200', '', -1);

-- Ledger accounts (SachKonten) of SKR04, the chart the finance export's default accounts
-- (ParameterFinanceDataExport.GetProceedAccountListSKR04) belong to: Vorgang set = revenue accounts for invoices
-- (by VAT), -1 = expense and other accounts (the value frmStamm gives a new one; dlgZV lists these for outgoing
-- payments), NULL = revenue deductions (frmStamm: Erlösschmälerung - Abzug; dlgZVOP offers both kinds for a
-- deduction, but only on these the finance export gives it its tax key and the payments list names its account)
INSERT INTO `StmKasseSK` (`ID`, `Konto`, `Bezeichnung`, `MWST`, `aktiv`, `Vorgang`, `keyauto`) VALUES
  (1, '4400', 'Erlöse 19 % USt', 19, -1, 0, 0),
  (2, '4300', 'Erlöse 7 % USt', 7, -1, 0, 0),
  (3, '4100', 'Steuerfreie Umsätze', 0, -1, 0, 0),
  (4, '1600', 'Kasse', 0, -1, -1, 0),
  (5, '1460', 'Geldtransit', 0, -1, -1, 0),
  (6, '2100', 'Privatentnahmen', 0, -1, -1, 0),
  (7, '2180', 'Privateinlagen', 0, -1, -1, 0),
  (8, '5400', 'Wareneingang 19 % Vorsteuer', 19, -1, -1, 0),
  (9, '6800', 'Porto', 0, -1, -1, 0),
  (10, '6815', 'Bürobedarf', 19, -1, -1, 0),
  (11, '6530', 'Kfz-Betriebskosten', 19, -1, -1, 0),
  (12, '6300', 'Sonstige betriebliche Aufwendungen', 19, -1, -1, 0),
  (13, '4700', 'Erlösschmälerungen', 19, -1, NULL, 0);

-- Settings (StmEinstellungen, column K = CFG.clsConfiguration.typConfiguration):
-- K=10 contact states (ID = KL.kStatus, Bezeichnung = caption), K=11 cost centres (IVal=-1 = default);
-- named cash book rows; K=128 the default print template per document type (ParameterDruckVorlagen's table as
-- dlgEinstellungen stores it: its default rows plus ZahlungsverkehrAndere set to template 11 and
-- AbschlagsrechnungARF, the progressive partial invoice, to template 18, Teilrechnung and Anzahlungsrechnung to the
-- invoice template 2, which has no payments table 104); single settings not
-- listed here fall back to their defaults in CFG.
INSERT INTO `StmEinstellungen` (`ID`, `K`, `Bezeichnung`, `Wert`, `IVal`, `SVal`, `DTVal`, `MVal`, `BVal`) VALUES
  (1, 10, 'Aktiver Kunde', NULL, 0, NULL, NULL, NULL, NULL),
  (2, 10, 'Interessent', NULL, 0, NULL, NULL, NULL, NULL),
  (3, 10, 'Gesperrt', NULL, 0, NULL, NULL, NULL, NULL),
  (4, 11, 'Kostenstelle', '100', -1, NULL, NULL, NULL, NULL),
  (5, 11, 'Kostenstelle', '200', 0, NULL, NULL, NULL, NULL),
  (6, 101, 'MWST', '19', NULL, NULL, NULL, NULL, NULL),
  (7, 119, 'kontaktDefaultZahlungsZiel', '1', NULL, NULL, NULL, NULL, NULL),
  (8, 120, 'kontaktDefaultMahnverfahren', '2', NULL, NULL, NULL, NULL, NULL),
  (9, 123, 'MahnVorlaufTage', '0', NULL, NULL, NULL, NULL, NULL),
  (10, 0, 'KassenAnfangsBestand', '0', NULL, NULL, NULL, NULL, NULL),
  (12, 0, 'fixKasse', NULL, NULL, NULL, NULL, NULL, NULL),
  (11, 128, 'DefaultPrintingTemplates', NULL, NULL, NULL, NULL, NULL, X'0001000000FFFFFFFF01000000000000000C020000004E53797374656D2E446174612C2056657273696F6E3D342E302E302E302C2043756C747572653D6E65757472616C2C205075626C69634B6579546F6B656E3D6237376135633536313933346530383905010000001553797374656D2E446174612E446174615461626C650300000019446174615461626C652E52656D6F74696E6756657273696F6E09586D6C536368656D610B586D6C446966664772616D0301010E53797374656D2E56657273696F6E0200000009030000000604000000E1073C3F786D6C2076657273696F6E3D22312E302220656E636F64696E673D227574662D3136223F3E0A3C78733A736368656D6120786D6C6E733D222220786D6C6E733A78733D22687474703A2F2F7777772E77332E6F72672F323030312F584D4C536368656D612220786D6C6E733A6D73646174613D2275726E3A736368656D61732D6D6963726F736F66742D636F6D3A786D6C2D6D7364617461223E0A20203C78733A656C656D656E74206E616D653D22566F726C6167656E223E0A202020203C78733A636F6D706C6578547970653E0A2020202020203C78733A73657175656E63653E0A20202020202020203C78733A656C656D656E74206E616D653D2269642220747970653D2278733A696E7422206D73646174613A7461726765744E616D6573706163653D2222206D696E4F63637572733D223022202F3E0A20202020202020203C78733A656C656D656E74206E616D653D22417573647275636B2220747970653D2278733A737472696E6722206D73646174613A7461726765744E616D6573706163653D2222206D696E4F63637572733D223022202F3E0A20202020202020203C78733A656C656D656E74206E616D653D224D6F64756C2220747970653D2278733A696E7422206D73646174613A7461726765744E616D6573706163653D2222206D696E4F63637572733D223022202F3E0A20202020202020203C78733A656C656D656E74206E616D653D22547970436F70792220747970653D2278733A696E7422206D73646174613A7461726765744E616D6573706163653D2222206D696E4F63637572733D223022202F3E0A20202020202020203C78733A656C656D656E74206E616D653D22566F726C6167652220747970653D2278733A6C6F6E6722206D73646174613A7461726765744E616D6573706163653D2222206D696E4F63637572733D223022202F3E0A2020202020203C2F78733A73657175656E63653E0A202020203C2F78733A636F6D706C6578547970653E0A20203C2F78733A656C656D656E743E0A20203C78733A656C656D656E74206E616D653D22746D704461746153657422206D73646174613A4973446174615365743D227472756522206D73646174613A4D61696E446174615461626C653D22566F726C6167656E22206D73646174613A55736543757272656E744C6F63616C653D2274727565223E0A202020203C78733A636F6D706C6578547970653E0A2020202020203C78733A63686F696365206D696E4F63637572733D223022206D61784F63637572733D22756E626F756E64656422202F3E0A202020203C2F78733A636F6D706C6578547970653E0A20203C2F78733A656C656D656E743E0A3C2F78733A736368656D613E06050000009E223C6469666667723A646966666772616D20786D6C6E733A6D73646174613D2275726E3A736368656D61732D6D6963726F736F66742D636F6D3A786D6C2D6D73646174612220786D6C6E733A6469666667723D2275726E3A736368656D61732D6D6963726F736F66742D636F6D3A786D6C2D646966666772616D2D7631223E0A20203C746D70446174615365743E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E3122206D73646174613A726F774F726465723D223022206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E323C2F69643E0A2020202020203C417573647275636B3E416E6765626F743C2F417573647275636B3E0A2020202020203C4D6F64756C3E303C2F4D6F64756C3E0A2020202020203C547970436F70793E323C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E3222206D73646174613A726F774F726465723D223122206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E333C2F69643E0A2020202020203C417573647275636B3E417566747261673C2F417573647275636B3E0A2020202020203C4D6F64756C3E303C2F4D6F64756C3E0A2020202020203C547970436F70793E323C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E3322206D73646174613A726F774F726465723D223222206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E313C2F69643E0A2020202020203C417573647275636B3E526563686E756E673C2F417573647275636B3E0A2020202020203C4D6F64756C3E303C2F4D6F64756C3E0A2020202020203C547970436F70793E323C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E3422206D73646174613A726F774F726465723D223322206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E31343C2F69643E0A2020202020203C417573647275636B3E416E7A61686C756E6773726563686E756E673C2F417573647275636B3E0A2020202020203C4D6F64756C3E303C2F4D6F64756C3E0A2020202020203C547970436F70793E323C2F547970436F70793E0A2020202020203C566F726C6167653E323C2F566F726C6167653E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E3522206D73646174613A726F774F726465723D223422206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E31313C2F69643E0A2020202020203C417573647275636B3E41627363686C616773726563686E756E673C2F417573647275636B3E0A2020202020203C4D6F64756C3E303C2F4D6F64756C3E0A2020202020203C547970436F70793E323C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E3622206D73646174613A726F774F726465723D223522206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E31363C2F69643E0A2020202020203C417573647275636B3E5465696C726563686E756E673C2F417573647275636B3E0A2020202020203C4D6F64756C3E303C2F4D6F64756C3E0A2020202020203C547970436F70793E323C2F547970436F70793E0A2020202020203C566F726C6167653E323C2F566F726C6167653E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E3722206D73646174613A726F774F726465723D223622206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E31353C2F69643E0A2020202020203C417573647275636B3E41627363686C616773726563686E756E672050726F6A656B74666F727473636872656962756E673C2F417573647275636B3E0A2020202020203C4D6F64756C3E303C2F4D6F64756C3E0A2020202020203C547970436F70793E323C2F547970436F70793E0A2020202020203C566F726C6167653E31383C2F566F726C6167653E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E3822206D73646174613A726F774F726465723D223722206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E31333C2F69643E0A2020202020203C417573647275636B3E5363686C757373726563686E756E672050726F6A656B74666F727473636872656962756E673C2F417573647275636B3E0A2020202020203C4D6F64756C3E303C2F4D6F64756C3E0A2020202020203C547970436F70793E323C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E3922206D73646174613A726F774F726465723D223822206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E353C2F69643E0A2020202020203C417573647275636B3E4C696566657273636865696E3C2F417573647275636B3E0A2020202020203C4D6F64756C3E303C2F4D6F64756C3E0A2020202020203C547970436F70793E323C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313022206D73646174613A726F774F726465723D223922206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E31373C2F69643E0A2020202020203C417573647275636B3E4F504C697374653C2F417573647275636B3E0A2020202020203C4D6F64756C3E343C2F4D6F64756C3E0A2020202020203C547970436F70793E31313C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313122206D73646174613A726F774F726465723D22313022206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E31323C2F69643E0A2020202020203C417573647275636B3E42696C6473636869726D6C697374653C2F417573647275636B3E0A2020202020203C4D6F64756C3E343C2F4D6F64756C3E0A2020202020203C547970436F70793E2D313C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313222206D73646174613A726F774F726465723D22313122206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E363C2F69643E0A2020202020203C417573647275636B3E4B617373656E6A6F75726E616C3C2F417573647275636B3E0A2020202020203C4D6F64756C3E313C2F4D6F64756C3E0A2020202020203C547970436F70793E363C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313322206D73646174613A726F774F726465723D22313222206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E393C2F69643E0A2020202020203C417573647275636B3E45696E7A61686C756E677362656C6567204B617373653C2F417573647275636B3E0A2020202020203C4D6F64756C3E313C2F4D6F64756C3E0A2020202020203C547970436F70793E393C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313422206D73646174613A726F774F726465723D22313322206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E32303C2F69643E0A2020202020203C417573647275636B3E4175737A61686C756E677362656C6567204B617373653C2F417573647275636B3E0A2020202020203C4D6F64756C3E313C2F4D6F64756C3E0A2020202020203C547970436F70793E393C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313522206D73646174613A726F774F726465723D22313422206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E373C2F69643E0A2020202020203C417573647275636B3E4D61686E756E673C2F417573647275636B3E0A2020202020203C4D6F64756C3E323C2F4D6F64756C3E0A2020202020203C547970436F70793E373C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313622206D73646174613A726F774F726465723D22313522206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E383C2F69643E0A2020202020203C417573647275636B3E5A61686C756E677365696E67616E672061756620526563686E756E673C2F417573647275636B3E0A2020202020203C4D6F64756C3E323C2F4D6F64756C3E0A2020202020203C547970436F70793E383C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313722206D73646174613A726F774F726465723D22313622206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E303C2F69643E0A2020202020203C417573647275636B3E5374616E6461726462726965663C2F417573647275636B3E0A2020202020203C4D6F64756C3E333C2F4D6F64756C3E0A2020202020203C547970436F70793E313C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313822206D73646174613A726F774F726465723D22313722206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E3130303C2F69643E0A2020202020203C417573647275636B3E426C616E6B6F2D566F726C6167653C2F417573647275636B3E0A2020202020203C4D6F64756C3E333C2F4D6F64756C3E0A2020202020203C547970436F70793E2D313C2F547970436F70793E0A202020203C2F566F726C6167656E3E0A202020203C566F726C6167656E206469666667723A69643D22566F726C6167656E313922206D73646174613A726F774F726465723D22313822206469666667723A6861734368616E6765733D22696E736572746564223E0A2020202020203C69643E31303C2F69643E0A2020202020203C417573647275636B3E5A61686C756E67737665726B65687220616E646572653C2F417573647275636B3E0A2020202020203C4D6F64756C3E323C2F4D6F64756C3E0A2020202020203C547970436F70793E383C2F547970436F70793E0A2020202020203C566F726C6167653E31313C2F566F726C6167653E0A202020203C2F566F726C6167656E3E0A20203C2F746D70446174615365743E0A3C2F6469666667723A646966666772616D3E04030000000E53797374656D2E56657273696F6E04000000065F4D616A6F72065F4D696E6F72065F4275696C64095F5265766973696F6E00000000080808080200000000000000FFFFFFFFFFFFFFFF0B00');

-- Default print templates, one per document type (S = typDruckBeleg, Typ 0 = manufacturer
-- template, TypCopy = DruckVorlagenStruktur, the category frmDruckvorlagen lists it under). Spalten, Zeilen and Format1 end with their divider, as dlgDruckvorlagen stores them.
INSERT INTO `StmVorlagen` (`ID`, `Bezeichnung`, `Typ`, `TypCopy`, `S`, `Spalten`, `Zeilen`, `Format1`, `TypSumme`, `Beschreibung`, `Vorlage`, `TmplData`) VALUES
  (1, 'Brief', 0, 1, 0, NULL, NULL, NULL, NULL, 'Standard-Briefvorlage', NULL, NULL),
  (2, 'Rechnung', 0, 2, 1, 'n,mem,a,spn,ppn,', '0,0,0,0,0,', '#,##0.00>#,##0.00>', '1', 'Standard-Rechnung', NULL, NULL),
  (3, 'Angebot', 0, 2, 2, 'n,mem,a,spn,ppn,', '0,0,0,0,0,', '#,##0.00>#,##0.00>', '1', 'Standard-Angebot', NULL, NULL),
  (4, 'Auftragsbestätigung', 0, 2, 3, 'n,mem,a,spn,ppn,', '0,0,0,0,0,', '#,##0.00>#,##0.00>', '1', 'Standard-Auftragsbestätigung', NULL, NULL),
  (5, 'Storno', 0, 2, 4, 'n,mem,a,spn,ppn,', '0,0,0,0,0,', '#,##0.00>#,##0.00>', '1', 'Standard-Stornobeleg', NULL, NULL),
  (6, 'Lieferschein', 0, 2, 5, 'n,mem,bha,', '0,0,0,0,0,', '#,##0.00>#,##0.00>', '0', 'Standard-Lieferschein', NULL, NULL),
  (7, 'Kassenjournal', 0, 6, 6, NULL, NULL, NULL, NULL, 'Standard-Kassenjournal', NULL, NULL),
  (8, 'Mahnung', 0, 7, 7, NULL, '0', NULL, NULL, 'Standard-Mahnung', NULL, NULL),
  (9, 'Zahlungsverkehr', 0, 8, 8, NULL, NULL, NULL, NULL, 'Standard-Zahlungsverkehr', NULL, NULL),
  (10, 'Kassenbeleg', 0, 9, 9, NULL, NULL, NULL, NULL, 'Standard-Kassenbeleg', NULL, NULL),
  (11, 'Zahlungsverkehr andere', 0, 8, 10, NULL, NULL, NULL, NULL, 'Standard-Zahlungsverkehr (andere)', NULL, NULL),
  (12, 'Abschlagsrechnung', 0, 2, 11, 'n,mem,a,spn,ppn,', '0,0,0,0,0,', '#,##0.00>#,##0.00>', '1', 'Standard-Abschlagsrechnung', NULL, NULL),
  (13, 'Bildschirmliste', 0, 12, 12, NULL, NULL, NULL, NULL, 'Standard-Bildschirmliste', NULL, NULL),
  (14, 'Schlussrechnung', 0, 2, 13, 'n,mem,a,spn,ppn,', '0,0,0,0,0,', '#,##0.00>#,##0.00>', '1', 'Standard-Schlussrechnung', NULL, NULL),
  (15, 'Projektblatt', 0, -1, 14, NULL, NULL, NULL, NULL, 'Standard-Projektblatt', NULL, NULL),
  (16, 'Scheck', 0, 14, NULL, NULL, NULL, NULL, NULL, 'Standard-Scheck', NULL, NULL),
  (17, 'Überweisung', 0, 14, NULL, NULL, NULL, NULL, NULL, 'Standard-Überweisung', NULL, NULL),
  (18, 'Abschlagsrechnung Projektfortschreibung', 0, 2, NULL, 'n,mem,a,spn,ppn,', '0,0,0,0,0,', '#,##0.00>#,##0.00>', '1', 'Standard-Abschlagsrechnung mit Projektfortschreibung', NULL, NULL);

-- Default template documents (begin): the plainest working form of each, in the format TxT.storeTXT writes (RTF with the
-- text control's model of fields and tables embedded). Placeholders are text fields named as the print code
-- fills them (Anschrift, Debitor, RNR/ANR/ABNR, RDatum/ADatum/ABDatum, Objekt, SDatum, ZZBez, Seite, TDate,
-- Betreff, Anrede, isCopy; the titles of the invoice (2) and the final invoice (14) are RType, the invoice type, as
-- other invoice types print with them); table 98 lists the positions (columns as in Spalten) and table 99 the totals; the
-- final invoice (14) and the progressive partial invoice (18) also have table 104, the payments listZahlungenARF
-- fills (5 columns; row 1 gives the prefix of the deducted lines, the last row the label of the remaining amount). The list
-- (13) has Bezeichnung and Zeitraum; the cash journal (7) Zeitraum, MSchl, Anfangsbestand, Einnahmen, Ausgaben, Saldo,
-- Endbestand and table 99 as frmDruckvorlagen.setTableCashJournal makes it (one listing, no tax); the payment receipt
-- (9) the fields druckZahlungsBeleg fills; the cash receipt (10) those it fills for Kassenbeleg_Ein (Head, ID, Datum,
-- Listing: "Einzahlung"/"Auszahlung", Beleg, date, amount); the other payments' receipt (11) those it fills for Zahlungsverkehr_andere,
-- where RNR, RDatum, Anschrift and KLID (outgoing payments only) show "-" until filled; cheque (16) and bank transfer (17) the sv* fields of WriteCheque and
-- WriteBankTransfer.
-- Made with the program's own TxT helpers and TextControl by a throwaway generator.
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iOTgiPjxwYWdlIHc9IjgyNyIgaD0iMTE2OSIgbD0iNzkiIHQ9Ijc5IiByPSI3OSIgYj0iNzkiIC8+PGZpZWxkIHN0YXJ0PSIwIiBsZW49IjkiIGlkPSIxIiBuYW1lPSJBbnNjaHJpZnQiIHRleHQ9IkFuc2NocmlmdCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMTkiIGxlbj0iMTAiIGlkPSIyIiBuYW1lPSJURGF0ZSIgdGV4dD0iVFQuTU0uSkpKSiIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMzEiIGxlbj0iNyIgaWQ9IjMiIG5hbWU9IkJldHJlZmYiIHRleHQ9IkJldHJlZmYiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjQwIiBsZW49IjMwIiBpZD0iNCIgbmFtZT0iQW5yZWRlIiB0ZXh0PSJTZWhyIGdlZWhydGUgRGFtZW4gdW5kIEhlcnJlbiwiIGFjdGl2YXRlZD0iMSIgLz48L3R4Pg==}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nDatum: TT.MM.JJJJ\n\\par\n\n\\par\nBetreff\n\\par\n\n\\par\nSehr geehrte Damen und Herren,\n\\par\n\n\\par\n\n\\par\n\n\\par\nMit freundlichen Gr\\''FC\\''DFen\n\\par\n\\par\n}\n' WHERE `ID` = 1;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMjQyIj48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSI5IiBpZD0iNSIgbmFtZT0iQW5zY2hyaWZ0IiB0ZXh0PSJBbnNjaHJpZnQiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjI0IiBsZW49IjciIGlkPSI2IiBuYW1lPSJEZWJpdG9yIiB0ZXh0PSJEZWJpdG9yIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIzOSIgbGVuPSI2IiBpZD0iNyIgbmFtZT0iUkRhdHVtIiB0ZXh0PSJSRGF0dW0iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjQ2IiBsZW49IjUiIGlkPSIxMDMiIG5hbWU9ImlzQ29weSIgdGV4dD0iS29waWUiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjUyIiBsZW49IjgiIGlkPSIxNTQiIG5hbWU9IlJUeXBlIiB0ZXh0PSJSZWNobnVuZyIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iNjUiIGxlbj0iMyIgaWQ9IjgiIG5hbWU9IlJOUiIgdGV4dD0iUk5SIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI2OSIgbGVuPSIxMiIgaWQ9IjkiIG5hbWU9IlNEYXR1bSIgdGV4dD0ic3Rvcm5pZXJ0IGFtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI5MCIgbGVuPSI2IiBpZD0iMTAiIG5hbWU9Ik9iamVrdCIgdGV4dD0iT2JqZWt0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyMjAiIGxlbj0iMTIiIGlkPSIxMSIgbmFtZT0iWlpCZXoiIHRleHQ9IlphaGx1bmdzemllbCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjQxIiBsZW49IjEiIGlkPSIxMiIgbmFtZT0iU2VpdGUiIHRleHQ9Im4iIGFjdGl2YXRlZD0iMSIgLz48dGFibGUgaWQ9Ijk4IiBzdGFydD0iOTgiPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PHJvdz48Y2VsbCB0ZXh0PSJOci4iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJNZW5nZS9NRSIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkFydGlrZWwiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJTdMO8Y2twcmVpcyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ikdlc2FtdHByZWlzIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48L3RhYmxlPjx0YWJsZSBpZD0iOTkiIHN0YXJ0PSIxNDgiPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJOZXR0byIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik1XU1QtU2F0eiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik1XU1QiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCcnV0dG8iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48cm93PjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkJldHJhZyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IlNhdHoiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48L3RhYmxlPjwvdHg+}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nKunden-Nr.: Debitor\n\\par\nDatum: RDatum\n\\par\nKopie\n\\par\n\\b Rechnung Nr. RNR storniert am\n\\par\n\\b0 Objekt: Objekt\n\\par\n\n\\par\nNr.	Menge/ME	Artikel	St\\''FCckpreis	Gesamtpreis\n\\par\n				\n\\par\n\n\\par\n	Netto	MWST-Satz	MWST	Brutto\n\\par\n	Betrag	Satz	Betrag	Betrag\n\\par\n\n\\par\n\n\\par\nZahlungsziel: Zahlungsziel\n\\par\nSeiten: n}\n' WHERE `ID` = 2;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMjQxIj48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSI5IiBpZD0iMTMiIG5hbWU9IkFuc2NocmlmdCIgdGV4dD0iQW5zY2hyaWZ0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNCIgbGVuPSI3IiBpZD0iMTQiIG5hbWU9IkRlYml0b3IiIHRleHQ9IkRlYml0b3IiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjM5IiBsZW49IjYiIGlkPSIxNSIgbmFtZT0iQURhdHVtIiB0ZXh0PSJBRGF0dW0iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjQ2IiBsZW49IjUiIGlkPSIxMDQiIG5hbWU9ImlzQ29weSIgdGV4dD0iS29waWUiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjY0IiBsZW49IjMiIGlkPSIxNiIgbmFtZT0iQU5SIiB0ZXh0PSJBTlIiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjY4IiBsZW49IjEyIiBpZD0iMTciIG5hbWU9IlNEYXR1bSIgdGV4dD0ic3Rvcm5pZXJ0IGFtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI4OSIgbGVuPSI2IiBpZD0iMTgiIG5hbWU9Ik9iamVrdCIgdGV4dD0iT2JqZWt0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyMTkiIGxlbj0iMTIiIGlkPSIxOSIgbmFtZT0iWlpCZXoiIHRleHQ9IlphaGx1bmdzemllbCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjQwIiBsZW49IjEiIGlkPSIyMCIgbmFtZT0iU2VpdGUiIHRleHQ9Im4iIGFjdGl2YXRlZD0iMSIgLz48dGFibGUgaWQ9Ijk4IiBzdGFydD0iOTciPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PHJvdz48Y2VsbCB0ZXh0PSJOci4iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJNZW5nZS9NRSIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkFydGlrZWwiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJTdMO8Y2twcmVpcyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ikdlc2FtdHByZWlzIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48L3RhYmxlPjx0YWJsZSBpZD0iOTkiIHN0YXJ0PSIxNDciPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJOZXR0byIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik1XU1QtU2F0eiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik1XU1QiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCcnV0dG8iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48cm93PjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkJldHJhZyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IlNhdHoiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48L3RhYmxlPjwvdHg+}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nKunden-Nr.: Debitor\n\\par\nDatum: ADatum\n\\par\nKopie\n\\par\n\\b Angebot Nr. ANR storniert am\n\\par\n\\b0 Objekt: Objekt\n\\par\n\n\\par\nNr.	Menge/ME	Artikel	St\\''FCckpreis	Gesamtpreis\n\\par\n				\n\\par\n\n\\par\n	Netto	MWST-Satz	MWST	Brutto\n\\par\n	Betrag	Satz	Betrag	Betrag\n\\par\n\n\\par\n\n\\par\nZahlungsziel: Zahlungsziel\n\\par\nSeiten: n}\n' WHERE `ID` = 3;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMjU1Ij48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSI5IiBpZD0iMjEiIG5hbWU9IkFuc2NocmlmdCIgdGV4dD0iQW5zY2hyaWZ0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNCIgbGVuPSI3IiBpZD0iMjIiIG5hbWU9IkRlYml0b3IiIHRleHQ9IkRlYml0b3IiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjM5IiBsZW49IjciIGlkPSIyMyIgbmFtZT0iQUJEYXR1bSIgdGV4dD0iQUJEYXR1bSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iNDciIGxlbj0iNSIgaWQ9IjEwNSIgbmFtZT0iaXNDb3B5IiB0ZXh0PSJLb3BpZSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iNzciIGxlbj0iNCIgaWQ9IjI0IiBuYW1lPSJBQk5SIiB0ZXh0PSJBQk5SIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI4MiIgbGVuPSIxMiIgaWQ9IjI1IiBuYW1lPSJTRGF0dW0iIHRleHQ9InN0b3JuaWVydCBhbSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMTAzIiBsZW49IjYiIGlkPSIyNiIgbmFtZT0iT2JqZWt0IiB0ZXh0PSJPYmpla3QiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjIzMyIgbGVuPSIxMiIgaWQ9IjI3IiBuYW1lPSJaWkJleiIgdGV4dD0iWmFobHVuZ3N6aWVsIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNTQiIGxlbj0iMSIgaWQ9IjI4IiBuYW1lPSJTZWl0ZSIgdGV4dD0ibiIgYWN0aXZhdGVkPSIxIiAvPjx0YWJsZSBpZD0iOTgiIHN0YXJ0PSIxMTEiPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PHJvdz48Y2VsbCB0ZXh0PSJOci4iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJNZW5nZS9NRSIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkFydGlrZWwiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJTdMO8Y2twcmVpcyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ikdlc2FtdHByZWlzIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48L3RhYmxlPjx0YWJsZSBpZD0iOTkiIHN0YXJ0PSIxNjEiPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJOZXR0byIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik1XU1QtU2F0eiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik1XU1QiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCcnV0dG8iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48cm93PjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkJldHJhZyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IlNhdHoiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48L3RhYmxlPjwvdHg+}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nKunden-Nr.: Debitor\n\\par\nDatum: ABDatum\n\\par\nKopie\n\\par\n\\b Auftragsbest\\''E4tigung Nr. ABNR storniert am\n\\par\n\\b0 Objekt: Objekt\n\\par\n\n\\par\nNr.	Menge/ME	Artikel	St\\''FCckpreis	Gesamtpreis\n\\par\n				\n\\par\n\n\\par\n	Netto	MWST-Satz	MWST	Brutto\n\\par\n	Betrag	Satz	Betrag	Betrag\n\\par\n\n\\par\n\n\\par\nZahlungsziel: Zahlungsziel\n\\par\nSeiten: n}\n' WHERE `ID` = 4;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMjQyIj48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSI5IiBpZD0iMjkiIG5hbWU9IkFuc2NocmlmdCIgdGV4dD0iQW5zY2hyaWZ0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNCIgbGVuPSI3IiBpZD0iMzAiIG5hbWU9IkRlYml0b3IiIHRleHQ9IkRlYml0b3IiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjM5IiBsZW49IjYiIGlkPSIzMSIgbmFtZT0iUkRhdHVtIiB0ZXh0PSJSRGF0dW0iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjQ2IiBsZW49IjUiIGlkPSIxMDYiIG5hbWU9ImlzQ29weSIgdGV4dD0iS29waWUiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjY1IiBsZW49IjMiIGlkPSIzMiIgbmFtZT0iUk5SIiB0ZXh0PSJSTlIiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjY5IiBsZW49IjEyIiBpZD0iMzMiIG5hbWU9IlNEYXR1bSIgdGV4dD0ic3Rvcm5pZXJ0IGFtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI5MCIgbGVuPSI2IiBpZD0iMzQiIG5hbWU9Ik9iamVrdCIgdGV4dD0iT2JqZWt0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyMjAiIGxlbj0iMTIiIGlkPSIzNSIgbmFtZT0iWlpCZXoiIHRleHQ9IlphaGx1bmdzemllbCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjQxIiBsZW49IjEiIGlkPSIzNiIgbmFtZT0iU2VpdGUiIHRleHQ9Im4iIGFjdGl2YXRlZD0iMSIgLz48dGFibGUgaWQ9Ijk4IiBzdGFydD0iOTgiPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PHJvdz48Y2VsbCB0ZXh0PSJOci4iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJNZW5nZS9NRSIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkFydGlrZWwiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJTdMO8Y2twcmVpcyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ikdlc2FtdHByZWlzIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48L3RhYmxlPjx0YWJsZSBpZD0iOTkiIHN0YXJ0PSIxNDgiPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJOZXR0byIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik1XU1QtU2F0eiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik1XU1QiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCcnV0dG8iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48cm93PjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkJldHJhZyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IlNhdHoiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48L3RhYmxlPjwvdHg+}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nKunden-Nr.: Debitor\n\\par\nDatum: RDatum\n\\par\nKopie\n\\par\n\\b Rechnung Nr. RNR storniert am\n\\par\n\\b0 Objekt: Objekt\n\\par\n\n\\par\nNr.	Menge/ME	Artikel	St\\''FCckpreis	Gesamtpreis\n\\par\n				\n\\par\n\n\\par\n	Netto	MWST-Satz	MWST	Brutto\n\\par\n	Betrag	Satz	Betrag	Betrag\n\\par\n\n\\par\n\n\\par\nZahlungsziel: Zahlungsziel\n\\par\nSeiten: n}\n' WHERE `ID` = 5;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMTM4Ij48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSI5IiBpZD0iMzciIG5hbWU9IkFuc2NocmlmdCIgdGV4dD0iQW5zY2hyaWZ0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIxOSIgbGVuPSIxMCIgaWQ9IjM4IiBuYW1lPSJURGF0ZSIgdGV4dD0iVFQuTU0uSkpKSiIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMzAiIGxlbj0iNSIgaWQ9IjEwNyIgbmFtZT0iaXNDb3B5IiB0ZXh0PSJLb3BpZSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iNTYiIGxlbj0iMyIgaWQ9IjM5IiBuYW1lPSJSTlIiIHRleHQ9IlJOUiIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iNjgiIGxlbj0iNiIgaWQ9IjQwIiBuYW1lPSJPYmpla3QiIHRleHQ9Ik9iamVrdCIgYWN0aXZhdGVkPSIxIiAvPjx0YWJsZSBpZD0iOTgiIHN0YXJ0PSI3NiI+PGNvbCB3PSIzMjExIiAvPjxjb2wgdz0iMzIxMSIgLz48Y29sIHc9IjMyMTEiIC8+PHJvdz48Y2VsbCB0ZXh0PSJOci4iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJNZW5nZS9NRSIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkFydGlrZWwiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48cm93PjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjwvcm93PjwvdGFibGU+PC90eD4=}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nDatum: TT.MM.JJJJ\n\\par\nKopie\n\\par\n\\b Lieferschein zu Nr. RNR\n\\par\n\\b0 Objekt: Objekt\n\\par\n\n\\par\nNr.	Menge/ME	Artikel\n\\par\n		\n\\par\n\n\\par\n\n\\par\nWare erhalten: ____________________\n\\par\n}\n' WHERE `ID` = 6;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMjUxIj48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSI5IiBpZD0iNDEiIG5hbWU9IkFuc2NocmlmdCIgdGV4dD0iQW5zY2hyaWZ0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNCIgbGVuPSI3IiBpZD0iNDIiIG5hbWU9IkRlYml0b3IiIHRleHQ9IkRlYml0b3IiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjM5IiBsZW49IjYiIGlkPSI0MyIgbmFtZT0iUkRhdHVtIiB0ZXh0PSJSRGF0dW0iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjQ2IiBsZW49IjUiIGlkPSIxMDgiIG5hbWU9ImlzQ29weSIgdGV4dD0iS29waWUiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9Ijc0IiBsZW49IjMiIGlkPSI0NCIgbmFtZT0iUk5SIiB0ZXh0PSJSTlIiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9Ijc4IiBsZW49IjEyIiBpZD0iNDUiIG5hbWU9IlNEYXR1bSIgdGV4dD0ic3Rvcm5pZXJ0IGFtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI5OSIgbGVuPSI2IiBpZD0iNDYiIG5hbWU9Ik9iamVrdCIgdGV4dD0iT2JqZWt0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyMjkiIGxlbj0iMTIiIGlkPSI0NyIgbmFtZT0iWlpCZXoiIHRleHQ9IlphaGx1bmdzemllbCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjUwIiBsZW49IjEiIGlkPSI0OCIgbmFtZT0iU2VpdGUiIHRleHQ9Im4iIGFjdGl2YXRlZD0iMSIgLz48dGFibGUgaWQ9Ijk4IiBzdGFydD0iMTA3Ij48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxyb3c+PGNlbGwgdGV4dD0iTnIuIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iTWVuZ2UvTUUiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJBcnRpa2VsIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iU3TDvGNrcHJlaXMiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJHZXNhbXRwcmVpcyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjwvcm93Pjxyb3c+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PC90YWJsZT48dGFibGUgaWQ9Ijk5IiBzdGFydD0iMTU3Ij48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxyb3c+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iTmV0dG8iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJNV1NULVNhdHoiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJNV1NUIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iQnJ1dHRvIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJTYXR6IiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iQmV0cmFnIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iQmV0cmFnIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PC90YWJsZT48L3R4Pg==}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nKunden-Nr.: Debitor\n\\par\nDatum: RDatum\n\\par\nKopie\n\\par\n\\b Abschlagsrechnung Nr. RNR storniert am\n\\par\n\\b0 Objekt: Objekt\n\\par\n\n\\par\nNr.	Menge/ME	Artikel	St\\''FCckpreis	Gesamtpreis\n\\par\n				\n\\par\n\n\\par\n	Netto	MWST-Satz	MWST	Brutto\n\\par\n	Betrag	Satz	Betrag	Betrag\n\\par\n\n\\par\n\n\\par\nZahlungsziel: Zahlungsziel\n\\par\nSeiten: n}\n' WHERE `ID` = 12;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMjgwIj48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSI5IiBpZD0iNDEiIG5hbWU9IkFuc2NocmlmdCIgdGV4dD0iQW5zY2hyaWZ0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNCIgbGVuPSI3IiBpZD0iNDIiIG5hbWU9IkRlYml0b3IiIHRleHQ9IkRlYml0b3IiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjM5IiBsZW49IjYiIGlkPSI0MyIgbmFtZT0iUkRhdHVtIiB0ZXh0PSJSRGF0dW0iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjQ2IiBsZW49IjUiIGlkPSIxMDgiIG5hbWU9ImlzQ29weSIgdGV4dD0iS29waWUiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9Ijc0IiBsZW49IjMiIGlkPSI0NCIgbmFtZT0iUk5SIiB0ZXh0PSJSTlIiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9Ijc4IiBsZW49IjEyIiBpZD0iNDUiIG5hbWU9IlNEYXR1bSIgdGV4dD0ic3Rvcm5pZXJ0IGFtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI5OSIgbGVuPSI2IiBpZD0iNDYiIG5hbWU9Ik9iamVrdCIgdGV4dD0iT2JqZWt0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNTgiIGxlbj0iMTIiIGlkPSI0NyIgbmFtZT0iWlpCZXoiIHRleHQ9IlphaGx1bmdzemllbCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjc5IiBsZW49IjEiIGlkPSI0OCIgbmFtZT0iU2VpdGUiIHRleHQ9Im4iIGFjdGl2YXRlZD0iMSIgLz48dGFibGUgaWQ9Ijk4IiBzdGFydD0iMTA3Ij48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxyb3c+PGNlbGwgdGV4dD0iTnIuIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iTWVuZ2UvTUUiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJBcnRpa2VsIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iU3TDvGNrcHJlaXMiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJHZXNhbXRwcmVpcyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjwvcm93Pjxyb3c+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PC90YWJsZT48dGFibGUgaWQ9Ijk5IiBzdGFydD0iMTU3Ij48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxyb3c+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iTmV0dG8iIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJNV1NULVNhdHoiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJNV1NUIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iQnJ1dHRvIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJCZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJTYXR6IiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iQmV0cmFnIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iQmV0cmFnIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PC90YWJsZT48dGFibGUgaWQ9IjEwNCIgc3RhcnQ9IjIxNCI+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48cm93PjxjZWxsIHRleHQ9ImFiesO8Z2xpY2giIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48cm93PjxjZWxsIHRleHQ9IlJlc3RiZXRyYWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48L3RhYmxlPjwvdHg+}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nKunden-Nr.: Debitor\n\\par\nDatum: RDatum\n\\par\nKopie\n\\par\n\\b Abschlagsrechnung Nr. RNR storniert am\n\\par\n\\b0 Objekt: Objekt\n\\par\n\n\\par\nNr.	Menge/ME	Artikel	St\\''FCckpreis	Gesamtpreis\n\\par\n				\n\\par\n\n\\par\n	Netto	MWST-Satz	MWST	Brutto\n\\par\n	Betrag	Satz	Betrag	Betrag\n\\par\n\n\\par\nabz\\''FCglich				\n\\par\nRestbetrag				\n\\par\n\n\\par\nZahlungsziel: Zahlungsziel\n\\par\nSeiten: n\\par\n}\n' WHERE `ID` = 18;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iNTIiPjxwYWdlIHc9IjgyNyIgaD0iMTE2OSIgbD0iNzkiIHQ9Ijc5IiByPSI3OSIgYj0iNzkiIC8+PGZpZWxkIHN0YXJ0PSIwIiBsZW49IjExIiBpZD0iMTAxIiBuYW1lPSJCZXplaWNobnVuZyIgdGV4dD0iQmV6ZWljaG51bmciIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjEyIiBsZW49IjgiIGlkPSIxMDIiIG5hbWU9IlplaXRyYXVtIiB0ZXh0PSJaZWl0cmF1bSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMzEiIGxlbj0iMTAiIGlkPSI0OSIgbmFtZT0iVERhdGUiIHRleHQ9IlRULk1NLkpKSkoiIGFjdGl2YXRlZD0iMSIgLz48dGFibGUgaWQ9Ijk5IiBzdGFydD0iNDMiPjxjb2wgdz0iOTYzMyIgLz48cm93PjxjZWxsIHRleHQ9IlNwYWx0ZSIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjwvcm93Pjxyb3c+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PC90YWJsZT48L3R4Pg==}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Bezeichnung\n\\par\nZeitraum\n\\par\nListe vom TT.MM.JJJJ\n\\par\n\n\\par\nSpalte\n\\par\n\n\\par\n\n\\par\n}\n' WHERE `ID` = 13;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMjc4Ij48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSI5IiBpZD0iNTAiIG5hbWU9IkFuc2NocmlmdCIgdGV4dD0iQW5zY2hyaWZ0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNCIgbGVuPSI3IiBpZD0iNTEiIG5hbWU9IkRlYml0b3IiIHRleHQ9IkRlYml0b3IiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjM5IiBsZW49IjYiIGlkPSI1MiIgbmFtZT0iUkRhdHVtIiB0ZXh0PSJSRGF0dW0iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjQ2IiBsZW49IjUiIGlkPSIxMDkiIG5hbWU9ImlzQ29weSIgdGV4dD0iS29waWUiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjUyIiBsZW49IjE1IiBpZD0iMTUzIiBuYW1lPSJSVHlwZSIgdGV4dD0iU2NobHVzc3JlY2hudW5nIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI3MiIgbGVuPSIzIiBpZD0iNTMiIG5hbWU9IlJOUiIgdGV4dD0iUk5SIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI3NiIgbGVuPSIxMiIgaWQ9IjU0IiBuYW1lPSJTRGF0dW0iIHRleHQ9InN0b3JuaWVydCBhbSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iOTciIGxlbj0iNiIgaWQ9IjU1IiBuYW1lPSJPYmpla3QiIHRleHQ9Ik9iamVrdCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjU2IiBsZW49IjEyIiBpZD0iNTYiIG5hbWU9IlpaQmV6IiB0ZXh0PSJaYWhsdW5nc3ppZWwiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjI3NyIgbGVuPSIxIiBpZD0iNTciIG5hbWU9IlNlaXRlIiB0ZXh0PSJuIiBhY3RpdmF0ZWQ9IjEiIC8+PHRhYmxlIGlkPSI5OCIgc3RhcnQ9IjEwNSI+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48cm93PjxjZWxsIHRleHQ9Ik5yLiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik1lbmdlL01FIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iQXJ0aWtlbCIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IlN0w7xja3ByZWlzIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iR2VzYW10cHJlaXMiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48cm93PjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjwvcm93PjwvdGFibGU+PHRhYmxlIGlkPSI5OSIgc3RhcnQ9IjE1NSI+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48cm93PjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Ik5ldHRvIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iTVdTVC1TYXR6IiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iTVdTVCIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkJydXR0byIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjwvcm93Pjxyb3c+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iQmV0cmFnIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iU2F0eiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkJldHJhZyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkJldHJhZyIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjwvcm93PjwvdGFibGU+PHRhYmxlIGlkPSIxMDQiIHN0YXJ0PSIyMTIiPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PGNvbCB3PSIxOTI2IiAvPjxjb2wgdz0iMTkyNiIgLz48Y29sIHc9IjE5MjYiIC8+PHJvdz48Y2VsbCB0ZXh0PSJhYnrDvGdsaWNoIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PHJvdz48Y2VsbCB0ZXh0PSJSZXN0YmV0cmFnIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PC90YWJsZT48L3R4Pg==}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nKunden-Nr.: Debitor\n\\par\nDatum: RDatum\n\\par\nKopie\n\\par\n\\b Schlussrechnung Nr. RNR storniert am\n\\par\n\\b0 Objekt: Objekt\n\\par\n\n\\par\nNr.	Menge/ME	Artikel	St\\''FCckpreis	Gesamtpreis\n\\par\n				\n\\par\n\n\\par\n	Netto	MWST-Satz	MWST	Brutto\n\\par\n	Betrag	Satz	Betrag	Betrag\n\\par\n\n\\par\nabz\\''FCglich				\n\\par\nRestbetrag				\n\\par\n\n\\par\nZahlungsziel: Zahlungsziel\n\\par\nSeiten: n\\par\n}\n' WHERE `ID` = 14;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMjUyIj48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMTQiIGxlbj0iOCIgaWQ9IjExMCIgbmFtZT0iWmVpdHJhdW0iIHRleHQ9IlplaXRyYXVtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI0MiIgbGVuPSI1IiBpZD0iMTExIiBuYW1lPSJNU2NobCIgdGV4dD0iTVNjaGwiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjY1IiBsZW49IjE0IiBpZD0iMTEyIiBuYW1lPSJBbmZhbmdzYmVzdGFuZCIgdGV4dD0iQW5mYW5nc2Jlc3RhbmQiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjE4OCIgbGVuPSI5IiBpZD0iMTEzIiBuYW1lPSJFaW5uYWhtZW4iIHRleHQ9IkVpbm5haG1lbiIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjA4IiBsZW49IjgiIGlkPSIxMTQiIG5hbWU9IkF1c2dhYmVuIiB0ZXh0PSJBdXNnYWJlbiIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjI0IiBsZW49IjUiIGlkPSIxMTUiIG5hbWU9IlNhbGRvIiB0ZXh0PSJTYWxkbyIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjQyIiBsZW49IjEwIiBpZD0iMTE2IiBuYW1lPSJFbmRiZXN0YW5kIiB0ZXh0PSJFbmRiZXN0YW5kIiBhY3RpdmF0ZWQ9IjEiIC8+PHRhYmxlIGlkPSI5OSIgc3RhcnQ9IjgxIj48Y29sIHc9IjE2MDUiIC8+PGNvbCB3PSIxNjA1IiAvPjxjb2wgdz0iMTYwNSIgLz48Y29sIHc9IjE2MDUiIC8+PGNvbCB3PSIxNjA1IiAvPjxjb2wgdz0iMTYwNSIgLz48cm93PjxjZWxsIHRleHQ9IkRhdHVtIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iQmVsZWciIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJFaW5uYWhtZSIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkF1c2dhYmUiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJLb250byIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IkJ1Y2h1bmdzdGV4dCIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjwvcm93Pjxyb3c+PGNlbGwgdGV4dD0iV2VydCIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IldlcnQiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJXZXJ0IiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iV2VydCIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IldlcnQiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJXZXJ0IiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJTdW1tZSIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IlN1bW1lIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PC90YWJsZT48L3R4Pg==}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Kassenjournal Zeitraum\n\\par\nAbgeschlossen bis: MSchl\n\\par\n\n\\par\nAnfangsbestand: Anfangsbestand\n\\par\n\n\\par\nDatum	Beleg	Einnahme	Ausgabe	Konto	Buchungstext\n\\par\nWert	Wert	Wert	Wert	Wert	Wert\n\\par\n		Summe	Summe		\n\\par\n\n\\par\n\n\\par\nEinnahmen: Einnahmen\n\\par\nAusgaben: Ausgaben\n\\par\nSaldo: Saldo\n\\par\nEndbestand: Endbestand\\par\n}\n' WHERE `ID` = 7;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMjMyIj48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSIxMSIgaWQ9IjExNyIgbmFtZT0iWmFobHVuZ3NhcnQiIHRleHQ9IlphaGx1bmdzYXJ0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNCIgbGVuPSIyIiBpZD0iMTE4IiBuYW1lPSJJRCIgdGV4dD0iSUQiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjM0IiBsZW49IjEwIiBpZD0iMTE5IiBuYW1lPSJCZWxlZ2RhdHVtIiB0ZXh0PSJCZWxlZ2RhdHVtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI0NiIgbGVuPSI5IiBpZD0iMTIwIiBuYW1lPSJBbnNjaHJpZnQiIHRleHQ9IkFuc2NocmlmdCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iNjgiIGxlbj0iNCIgaWQ9IjEyMSIgbmFtZT0iS0xJRCIgdGV4dD0iS0xJRCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iODciIGxlbj0iMyIgaWQ9IjEyMiIgbmFtZT0iUk5SIiB0ZXh0PSJSTlIiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9Ijk1IiBsZW49IjYiIGlkPSIxMjMiIG5hbWU9IlJEYXR1bSIgdGV4dD0iUkRhdHVtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIxMTAiIGxlbj0iNiIgaWQ9IjEyNCIgbmFtZT0iT2JqZWt0IiB0ZXh0PSJPYmpla3QiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjEzNCIgbGVuPSI2IiBpZD0iMTI1IiBuYW1lPSJCcnV0dG8iIHRleHQ9IkJydXR0byIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMTUwIiBsZW49IjYiIGlkPSIxMjYiIG5hbWU9IkJldHJhZyIgdGV4dD0iQmV0cmFnIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIxNjUiIGxlbj0iNiIgaWQ9IjEyNyIgbmFtZT0iU2tvbnRvIiB0ZXh0PSJTa29udG8iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjE3NyIgbGVuPSI1IiBpZD0iMTI4IiBuYW1lPSJNV1NUUyIgdGV4dD0iTVdTVFMiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjE4NCIgbGVuPSI0IiBpZD0iMTI5IiBuYW1lPSJNV1NUIiB0ZXh0PSJNV1NUIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIxOTYiIGxlbj0iNSIgaWQ9IjEzMCIgbmFtZT0iS29udG8iIHRleHQ9IktvbnRvIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyMTMiIGxlbj0iMiIgaWQ9IjEzMSIgbmFtZT0iU0siIHRleHQ9IlNLIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyMjUiIGxlbj0iNyIgaWQ9IjEzMiIgbmFtZT0iVmVybWVyayIgdGV4dD0iVmVybWVyayIgYWN0aXZhdGVkPSIxIiAvPjwvdHg+}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Zahlungsart\n\\par\n\n\\par\nBeleg-Nr.: ID\n\\par\nDatum: Belegdatum\n\\par\n\n\\par\nAnschrift\n\\par\nKunden-Nr.: KLID\n\\par\n\n\\par\nRechnung Nr. RNR vom RDatum\n\\par\nObjekt: Objekt\n\\par\nRechnungsbetrag: Brutto\n\\par\n\n\\par\nBetrag: Betrag\n\\par\nSkonto: Skonto\n\\par\nMWST MWSTS: MWST\n\\par\nKonto: Konto\n\\par\nSachkonto: SK\n\\par\nVermerk: Vermerk\\par\n}\n' WHERE `ID` = 9;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iNDUiPjxwYWdlIHc9IjgyNyIgaD0iMTE2OSIgbD0iNzkiIHQ9Ijc5IiByPSI3OSIgYj0iNzkiIC8+PGZpZWxkIHN0YXJ0PSIwIiBsZW49IjQiIGlkPSIxIiBuYW1lPSJIZWFkIiB0ZXh0PSJIZWFkIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIxMyIgbGVuPSIyIiBpZD0iMiIgbmFtZT0iSUQiIHRleHQ9IklEIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyMyIgbGVuPSI1IiBpZD0iMyIgbmFtZT0iRGF0dW0iIHRleHQ9IkRhdHVtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIzOCIgbGVuPSI3IiBpZD0iNCIgbmFtZT0iTGlzdGluZyIgdGV4dD0iTGlzdGluZyIgYWN0aXZhdGVkPSIxIiAvPjwvdHg+}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Head\n\\par\n\n\\par\nBeleg: ID\n\\par\nDatum: Datum\n\\par\n\n\\par\nBetrag: Listing\\par\n}\n' WHERE `ID` = 10;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iOTUiPjxwYWdlIHc9IjgyNyIgaD0iMTE2OSIgbD0iNzkiIHQ9Ijc5IiByPSI3OSIgYj0iNzkiIC8+PGZpZWxkIHN0YXJ0PSIxNiIgbGVuPSI4IiBpZD0iMTMzIiBuYW1lPSJzdmFtb3VudCIgdGV4dD0ic3ZhbW91bnQiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjM2IiBsZW49IjEyIiBpZD0iMTM0IiBuYW1lPSJzdmFtb3VudHRleHQiIHRleHQ9InN2YW1vdW50dGV4dCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iNjAiIGxlbj0iMTEiIGlkPSIxMzUiIG5hbWU9InN2cmVjZXBpZW50IiB0ZXh0PSJzdnJlY2VwaWVudCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iOTAiIGxlbj0iNSIgaWQ9IjEzNiIgbmFtZT0ic3Z1c2UiIHRleHQ9InN2dXNlIiBhY3RpdmF0ZWQ9IjEiIC8+PC90eD4=}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Scheck\n\\par\n\n\\par\nBetrag: svamount\n\\par\nin Worten: svamounttext\n\\par\nEmpf\\''E4nger: svrecepient\n\\par\nVerwendungszweck: svuse\\par\n}\n' WHERE `ID` = 16;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iNzQiPjxwYWdlIHc9IjgyNyIgaD0iMTE2OSIgbD0iNzkiIHQ9Ijc5IiByPSI3OSIgYj0iNzkiIC8+PGZpZWxkIHN0YXJ0PSIyMSIgbGVuPSI4IiBpZD0iMTM3IiBuYW1lPSJzdmFtb3VudCIgdGV4dD0ic3ZhbW91bnQiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjQ4IiBsZW49IjUiIGlkPSIxMzgiIG5hbWU9InN2dXNlIiB0ZXh0PSJzdnVzZSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iNTQiIGxlbj0iNiIgaWQ9IjEzOSIgbmFtZT0ic3Z1c2UyIiB0ZXh0PSJzdnVzZTIiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjYxIiBsZW49IjYiIGlkPSIxNDAiIG5hbWU9InN2dXNlMyIgdGV4dD0ic3Z1c2UzIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI2OCIgbGVuPSI2IiBpZD0iMTQxIiBuYW1lPSJzdnVzZTQiIHRleHQ9InN2dXNlNCIgYWN0aXZhdGVkPSIxIiAvPjwvdHg+}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 \\''DCberweisung\n\\par\n\n\\par\nBetrag: svamount\n\\par\nVerwendungszweck: svuse\n\\par\nsvuse2\n\\par\nsvuse3\n\\par\nsvuse4\\par\n}\n' WHERE `ID` = 17;
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMTY0Ij48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSIxMSIgaWQ9IjE0MCIgbmFtZT0iWmFobHVuZ3NhcnQiIHRleHQ9IlphaGx1bmdzYXJ0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyNCIgbGVuPSIyIiBpZD0iMTQxIiBuYW1lPSJJRCIgdGV4dD0iSUQiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjM0IiBsZW49IjEwIiBpZD0iMTQyIiBuYW1lPSJCZWxlZ2RhdHVtIiB0ZXh0PSJCZWxlZ2RhdHVtIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI0NiIgbGVuPSIxIiBpZD0iMTQzIiBuYW1lPSJBbnNjaHJpZnQiIHRleHQ9Ii0iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjY1IiBsZW49IjEiIGlkPSIxNDQiIG5hbWU9IktMSUQiIHRleHQ9Ii0iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjgwIiBsZW49IjEiIGlkPSIxNDUiIG5hbWU9IlJOUiIgdGV4dD0iLSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iODYiIGxlbj0iMSIgaWQ9IjE0NiIgbmFtZT0iUkRhdHVtIiB0ZXh0PSItIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI5NyIgbGVuPSI2IiBpZD0iMTQ3IiBuYW1lPSJCZXRyYWciIHRleHQ9IkJldHJhZyIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMTA5IiBsZW49IjUiIGlkPSIxNDgiIG5hbWU9Ik1XU1RTIiB0ZXh0PSJNV1NUUyIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMTE2IiBsZW49IjQiIGlkPSIxNDkiIG5hbWU9Ik1XU1QiIHRleHQ9Ik1XU1QiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjEyOCIgbGVuPSI1IiBpZD0iMTUwIiBuYW1lPSJLb250byIgdGV4dD0iS29udG8iIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjE0NSIgbGVuPSIyIiBpZD0iMTUxIiBuYW1lPSJTSyIgdGV4dD0iU0siIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjE1NyIgbGVuPSI3IiBpZD0iMTUyIiBuYW1lPSJWZXJtZXJrIiB0ZXh0PSJWZXJtZXJrIiBhY3RpdmF0ZWQ9IjEiIC8+PC90eD4=}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Zahlungsart\n\\par\n\n\\par\nBeleg-Nr.: ID\n\\par\nDatum: Belegdatum\n\\par\n\n\\par\n-\n\\par\nLieferanten-Nr.: -\n\\par\nRechnung Nr. - vom -\n\\par\n\n\\par\nBetrag: Betrag\n\\par\nMWST MWSTS: MWST\n\\par\nKonto: Konto\n\\par\nSachkonto: SK\n\\par\nVermerk: Vermerk\\par\n}\n' WHERE `ID` = 11;
-- Default template documents (end)
-- Default dunning template (ID 8): fields Anschrift, Mahndatum, Mahnstufe, RNR, RDatum, Objekt, Anrede, Kopftext, OP,
-- UltimatumMahn, Anmerkung, Fusstext as modDruck.fill_Mahnung fills them; table 99 the claim in layout 0 (Zeilen = 0,
-- 4 rows, labels as dlgVorlageMahn inserts them). Made the same way as the block above.
UPDATE `StmVorlagen` SET `Vorlage` = '{\\rtf1{\\*\\txstubmodel PHR4IHY9IjEiIGxlbj0iMzMwIj48cGFnZSB3PSI4MjciIGg9IjExNjkiIGw9Ijc5IiB0PSI3OSIgcj0iNzkiIGI9Ijc5IiAvPjxmaWVsZCBzdGFydD0iMCIgbGVuPSI5IiBpZD0iMSIgbmFtZT0iQW5zY2hyaWZ0IiB0ZXh0PSJBbnNjaHJpZnQiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjE5IiBsZW49IjkiIGlkPSIyIiBuYW1lPSJNYWhuZGF0dW0iIHRleHQ9Ik1haG5kYXR1bSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMzAiIGxlbj0iOSIgaWQ9IjMiIG5hbWU9Ik1haG5zdHVmZSIgdGV4dD0iTWFobnN0dWZlIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI1NiIgbGVuPSIzIiBpZD0iNCIgbmFtZT0iUk5SIiB0ZXh0PSJSTlIiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjY0IiBsZW49IjYiIGlkPSI1IiBuYW1lPSJSRGF0dW0iIHRleHQ9IlJEYXR1bSIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iNzkiIGxlbj0iNiIgaWQ9IjYiIG5hbWU9Ik9iamVrdCIgdGV4dD0iT2JqZWt0IiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSI4NyIgbGVuPSIzMCIgaWQ9IjciIG5hbWU9IkFucmVkZSIgdGV4dD0iU2VociBnZWVocnRlIERhbWVuIHVuZCBIZXJyZW4sIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIxMTkiIGxlbj0iOCIgaWQ9IjgiIG5hbWU9IktvcGZ0ZXh0IiB0ZXh0PSJLb3BmdGV4dCIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjU5IiBsZW49IjIiIGlkPSI5IiBuYW1lPSJPUCIgdGV4dD0iT1AiIGFjdGl2YXRlZD0iMSIgLz48ZmllbGQgc3RhcnQ9IjI3MCIgbGVuPSIxMyIgaWQ9IjEwIiBuYW1lPSJVbHRpbWF0dW1NYWhuIiB0ZXh0PSJVbHRpbWF0dW1NYWhuIiBhY3RpdmF0ZWQ9IjEiIC8+PGZpZWxkIHN0YXJ0PSIyODUiIGxlbj0iOSIgaWQ9IjExIiBuYW1lPSJBbm1lcmt1bmciIHRleHQ9IkFubWVya3VuZyIgYWN0aXZhdGVkPSIxIiAvPjxmaWVsZCBzdGFydD0iMjk2IiBsZW49IjgiIGlkPSIxMiIgbmFtZT0iRnVzc3RleHQiIHRleHQ9IkZ1c3N0ZXh0IiBhY3RpdmF0ZWQ9IjEiIC8+PHRhYmxlIGlkPSI5OSIgc3RhcnQ9IjEyOSI+PGNvbCB3PSIzMjExIiAvPjxjb2wgdz0iMzIxMSIgLz48Y29sIHc9IjMyMTEiIC8+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJSZWNobnVuZ3NiZXRyYWc6IiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PGNlbGwgdGV4dD0iIiBsYj0iMSIgcmI9IjEiIHRiPSIxIiBiYj0iMSIgbGQ9IjYwIiByZD0iNjAiIHRkPSIwIiBiZD0iMCIgYmFjaz0iIiB2YT0iMCIgaGE9IjAiIC8+PC9yb3c+PHJvdz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSJhYnrDvGdsaWNoIFphaGx1bmdlbjoiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48cm93PjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Inp1esO8Z2xpY2ggTWFobmtvc3RlbjoiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48Y2VsbCB0ZXh0PSIiIGxiPSIxIiByYj0iMSIgdGI9IjEiIGJiPSIxIiBsZD0iNjAiIHJkPSI2MCIgdGQ9IjAiIGJkPSIwIiBiYWNrPSIiIHZhPSIwIiBoYT0iMCIgLz48L3Jvdz48cm93PjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9Im9mZmVuZXIgQmV0cmFnOiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjxjZWxsIHRleHQ9IiIgbGI9IjEiIHJiPSIxIiB0Yj0iMSIgYmI9IjEiIGxkPSI2MCIgcmQ9IjYwIiB0ZD0iMCIgYmQ9IjAiIGJhY2s9IiIgdmE9IjAiIGhhPSIwIiAvPjwvcm93PjwvdGFibGU+PC90eD4=}\\ansi\\ansicpg1252\\deff0\\deflang1033\n{\\fonttbl{\\f0\\fnil\\fcharset0 Nimbus Sans;}}\n{\\*\\generator Mono RichTextBox;}\\pard\\f0\\fs20 Anschrift\n\\par\n\n\\par\n\n\\par\nDatum: Mahndatum\n\\par\n\n\\par\n\\b Mahnstufe zu Rechnung Nr. RNR vom RDatum\n\\par\n\\b0 Objekt: Objekt\n\\par\n\n\\par\nSehr geehrte Damen und Herren,\n\\par\n\n\\par\nKopftext\n\\par\n\n\\par\n	Rechnungsbetrag:	\n\\par\n	abz\\''FCglich Zahlungen:	\n\\par\n	zuz\\''FCglich Mahnkosten:	\n\\par\n	offener Betrag:	\n\\par\n\n\\par\n\n\\par\nBitte \\''FCberweisen Sie den offenen Betrag von OP bis zum UltimatumMahn.\n\\par\nAnmerkung\n\\par\n\n\\par\nFusstext\n\\par\n\n\\par\nMit freundlichen Gr\\''FC\\''DFen\n\\par\n\\par\n}\n' WHERE `ID` = 8;

-- Central price list: the own articles group (tp=0) must exist
INSERT INTO `Wgp` (`WgpID`, `Warengruppe`, `Sort`, `list`, `tp`) VALUES (1, 'Eigene Artikel', 0, 0, 0);

-- Column settings of the central article list (the defaults clsDataPreislisten.createArtikelListe writes for a new list)
INSERT INTO `ArtikelSettings` (`colname`, `colcaption`, `colinfo`, `colhide`, `isbool`, `isbasic`, `inmask`) VALUES
  ('AID', 'Nr', '', 0, 0, 0, ''),
  ('WgpID', '', '', 1, 0, 0, ''),
  ('ProID', '', '', 1, 0, 0, ''),
  ('Bezeichnung', '', '', 0, 0, 0, ''),
  ('ME', '', 'Mengeneinheit', 2, 0, 0, ''),
  ('BestellNr', 'Bestell Nr', '', 2, 0, 0, ''),
  ('Lieferant', '', '', 2, 0, 0, ''),
  ('EK', 'Netto-EK', '', 0, 0, 0, ''),
  ('VK', 'Netto-VK', '', 0, 0, 0, ''),
  ('EKB', 'Brutto-EK', '', 0, 0, 0, ''),
  ('VKB', 'Brutto-VK', '', 0, 0, 0, ''),
  ('BestellMin', 'Min-Menge', 'Mindest-Abnahmemenge für den Verkauf.', 2, 0, 0, ''),
  ('EAN', '', 'Europäische Artikel Nummer', 2, 0, 0, ''),
  ('DIN', '', '', 2, 0, 0, ''),
  ('Datum', '', '', 0, 0, 0, ''),
  ('keyP', 'Preis', 'Preisberechnungs-Schema: Stückpreis, Richtwerttabelle, Staffelpreise etc.', 2, 0, 0, ''),
  ('keyA', 'Berechnung', 'Typ Mengenberechnung', 2, 0, 0, ''),
  ('keyS', 'Staffelpreis', 'Typ Preisstaffel: Menge, Aufmass etc.', 0, 0, 0, ''),
  ('Dicke', '', '', 2, 0, 0, '-n,nnn.nn mm'),
  ('gelistet', '', '', 2, 1, 0, ''),
  ('VKRW', 'Richtwert', '', 1, 0, 0, ''),
  ('keyZ', 'Zeit', 'Ist Arbeitszeit', 2, 1, 0, ''),
  ('MWST', '', '', 2, 0, 0, '');
