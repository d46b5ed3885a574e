-- The shop database, data\DATA.MDB beside GARNENO.exe: the build makes it from this file when
-- none is there. It is an SQLite file, which the OleDb stand-in opens for the Jet provider.
PRAGMA journal_mode=WAL;
CREATE TABLE ItemManagement (ItemCode INTEGER, ItemName TEXT, UName TEXT, ItemUnit INTEGER, Rate1 DOUBLE, Rate2 DOUBLE, Rate3 DOUBLE, SGST DOUBLE, CGST DOUBLE, Discount DOUBLE, Flag TEXT, Stock DOUBLE, HSNCode TEXT, Barcode TEXT, Vat DOUBLE, STax DOUBLE);
CREATE TABLE Units (UCode INTEGER, UName TEXT, UmName TEXT, USymbol TEXT, UFrac INTEGER);
CREATE TABLE agent (usercode INTEGER, ccode TEXT, username TEXT, paswrd TEXT, flag TEXT);
CREATE TABLE HeadFoot (SrNo INTEGER, txtdata TEXT, FontSize TEXT, TF TEXT);
-- The utility password that the login window asks for, in one row.
CREATE TABLE UtilityPassword (Pwd TEXT);
INSERT INTO UtilityPassword (Pwd) VALUES ('1234');
