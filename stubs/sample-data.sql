-- Sample data for the SQL Server stand-in (MariaDB), loaded after db/schema.sql by standins.sh.
-- Rows already there are kept, so what the program saved stays when the stand-ins start again.

-- Anonymous accounts would shadow the users below.
DROP USER IF EXISTS ''@'localhost';
DROP USER IF EXISTS ''@'%';

-- The logins the code holds: Menu reads SiteInfo (StartF), v2000 the company database (ODBC).
CREATE USER IF NOT EXISTS 'Menu'@'%' IDENTIFIED BY '<SQL_PASSWORD>';
GRANT SELECT ON SiteInfo.* TO 'Menu'@'%';
CREATE USER IF NOT EXISTS 'v2000'@'%' IDENTIFIED BY '<ODBC_PASSWORD>';
GRANT SELECT, INSERT, UPDATE, DELETE ON DradariaDemo.* TO 'v2000'@'%';

-- PelbeDor at the program's own mversion (no self-update); the modules at one version each.
INSERT IGNORE INTO SiteInfo.ProgramVersionReg (Programnamn, aktuellversion) VALUES
    ('PelbeDor', '20260511b'),
    ('DradariaOLF', '20260501'), ('DradariaRED', '20260501'), ('DradariaLON', '20260501'),
    ('DradariaMED', '20260501'), ('DradariaRECEPT', '20260501'), ('VReceptResearch', '20260501'),
    ('DradariaLAB', '20260501'), ('DradariaCAL', '20260501');

-- admin may do everything; lena has only some of the flags.
INSERT IGNORE INTO DradariaDemo.BehorReg (UserID, Usernamn, UserPassword, MaxBehorighet) VALUES
    ('admin', 'Anna Admin', 'admin1', 1);
INSERT IGNORE INTO DradariaDemo.BehorReg (UserID, Usernamn, UserPassword, TotLab, TotRec, MOLFKundreg, MOLFOrderFakt) VALUES
    ('lena', 'Lena Lind', 'lena1', 1, 1, 1, 1);
