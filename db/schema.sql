-- The tables PelbeDor reads. SiteInfo is the download site's database; each company has a
-- database of its own (Foretag.txt names it) with the users' permissions and personal menus.

CREATE DATABASE IF NOT EXISTS SiteInfo;
USE SiteInfo;

-- The newest version of each program (PelbeDor and the modules, Programnamn as hamptaversion asks).
CREATE TABLE IF NOT EXISTS ProgramVersionReg (
    Programnamn VARCHAR(50) NOT NULL PRIMARY KEY,
    aktuellversion VARCHAR(50) NOT NULL
);

CREATE DATABASE IF NOT EXISTS DradariaDemo;
USE DradariaDemo;

-- One row a user: the login and the permission flags that GetNewBehorighet reads.
CREATE TABLE IF NOT EXISTS BehorReg (
    UserID VARCHAR(30) NOT NULL PRIMARY KEY,
    Usernamn VARCHAR(100),
    UserPassword VARCHAR(50),
    MaxBehorighet BIT NOT NULL DEFAULT 0,
    TotCal BIT NOT NULL DEFAULT 0,
    Totlab BIT NOT NULL DEFAULT 0,
    TotRec BIT NOT NULL DEFAULT 0,
    TotRed BIT NOT NULL DEFAULT 0,
    TotOlf BIT NOT NULL DEFAULT 0,
    MOLFKundreg BIT NOT NULL DEFAULT 0,
    MOLFKundres BIT NOT NULL DEFAULT 0,
    MOLFProdreg BIT NOT NULL DEFAULT 0,
    MOLFOrderFakt BIT NOT NULL DEFAULT 0,
    MOLFArbOrder BIT NOT NULL DEFAULT 0,
    MOLFInlev BIT NOT NULL DEFAULT 0,
    MOLFBestall BIT NOT NULL DEFAULT 0,
    BRECBegrOmtappning BIT NOT NULL DEFAULT 0,
    BOLFBegProdpriser BIT NOT NULL DEFAULT 0,
    BOLFAnkomnstKontroll BIT NOT NULL DEFAULT 0,
    BCalEndastVisning BIT NOT NULL DEFAULT 0
);

-- A user's personal menu: one flag a choice box of PersonligMenyF, named as the box without "CB".
CREATE TABLE IF NOT EXISTS PersMenyReg (
    UserID VARCHAR(30) NOT NULL PRIMARY KEY,
    OLFStart BIT NOT NULL, OLF01 BIT NOT NULL, OLF02 BIT NOT NULL, OLF03 BIT NOT NULL,
    OLF04 BIT NOT NULL, OLF05 BIT NOT NULL, OLF06 BIT NOT NULL, OLF07 BIT NOT NULL,
    OLF08 BIT NOT NULL, OLF09 BIT NOT NULL,
    REDStart BIT NOT NULL, RED01 BIT NOT NULL, RED02 BIT NOT NULL, RED03 BIT NOT NULL,
    RED04 BIT NOT NULL, RED05 BIT NOT NULL,
    CALStart BIT NOT NULL,
    RECStart BIT NOT NULL, REC01 BIT NOT NULL, REC02 BIT NOT NULL,
    LABStart BIT NOT NULL, LAB01 BIT NOT NULL, LAB02 BIT NOT NULL, LAB03 BIT NOT NULL,
    LAB04 BIT NOT NULL, LAB05 BIT NOT NULL
);
