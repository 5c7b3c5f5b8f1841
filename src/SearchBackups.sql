-- The empty catalogue that the program copies to the application-data folder on its first start.
CREATE TABLE Einstellungen (StandardSprache TEXT, AutomatischesUpdate BOOLEAN, Kundennummer TEXT, Lizenzname TEXT, Lizenzschlüssel TEXT, Systemzeit TEXT, Installationszeit TEXT, Benutzerfeld1Name TEXT, Benutzerfeld2Name TEXT, Benutzerfeld3Name TEXT, Benutzerfeld4Name TEXT, Benutzerfeld5Name TEXT);
INSERT INTO Einstellungen VALUES ('en', 0, '', '', '', '', '', '', '', '', '', '');
CREATE TABLE Benutzerfeld1 (ID INTEGER PRIMARY KEY AUTOINCREMENT, Auswahl TEXT);
CREATE TABLE Benutzerfeld2 (ID INTEGER PRIMARY KEY AUTOINCREMENT, Auswahl TEXT);
CREATE TABLE Benutzerfeld3 (ID INTEGER PRIMARY KEY AUTOINCREMENT, Auswahl TEXT);
CREATE TABLE Medien (ID INTEGER PRIMARY KEY AUTOINCREMENT, Bezeichnung TEXT, Benutzerfeld1ID INTEGER, Benutzerfeld2ID INTEGER, Benutzerfeld3ID INTEGER, Benutzerfeld4 TEXT, Benutzerfeld5 TEXT, Gesamtgroesse DOUBLE, Dateianzahl INTEGER, Ordneranzahl INTEGER, Label TEXT, Seriennummer TEXT, Dateisystem TEXT, Beschreibung TEXT);
CREATE TABLE Inhalt (ID INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT, Ordner BOOLEAN, Dateigroesse DOUBLE, Datum DATETIME, Ordnerpfad TEXT, ElternID INTEGER, MediumID INTEGER, Beschreibung TEXT);
CREATE INDEX InhaltMediumElternID ON Inhalt (MediumID, ElternID);
