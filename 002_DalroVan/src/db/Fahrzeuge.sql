-- The program's database. The build turns this script into db/Fahrzeuge.accdb beside DalroVan.exe
-- (an SQLite file that the ADODB and Access stand-ins in stubs/ open in place of the Access file).
-- Yes/No columns hold -1/0, dates are kept as the code writes them.
CREATE TABLE Fahrzeuge (ID INTEGER PRIMARY KEY AUTOINCREMENT, Hersteller TEXT, Baureihe TEXT, Kennzeichen TEXT,
  FahrzeugImagePfad TEXT, Klasse TEXT, Farbe TEXT, Aufbau TEXT, Türen TEXT, AnzahlSitzplätze TEXT, Treibstoffart TEXT,
  Hubraum TEXT, Leistung TEXT, Leergewicht TEXT, Gesamtgewicht TEXT, Länge TEXT, Breite TEXT, Höhe TEXT, Bemerkungen TEXT,
  Stammnummer TEXT, MotorArt TEXT, Getriebeart TEXT, Baujahr TEXT, Anschaffungsjahr TEXT, Garantie TEXT, Zulassung TEXT,
  Zulassungsart TEXT);
CREATE TABLE Hersteller (ID INTEGER PRIMARY KEY AUTOINCREMENT, Hersteller TEXT, Logo TEXT);
CREATE TABLE Baureihe (ID INTEGER PRIMARY KEY AUTOINCREMENT, HerstellerID INTEGER, Baureihe TEXT);
CREATE TABLE Klasse (ID INTEGER PRIMARY KEY AUTOINCREMENT, Klasse TEXT);
CREATE TABLE Treibstoff (ID INTEGER PRIMARY KEY AUTOINCREMENT, Treibstoff TEXT);
CREATE TABLE Aufbau (ID INTEGER PRIMARY KEY AUTOINCREMENT, Aufbau TEXT);
CREATE TABLE Zulassungsart (ID INTEGER PRIMARY KEY AUTOINCREMENT, Zulassungsart TEXT);
CREATE TABLE Terminart (ID INTEGER PRIMARY KEY AUTOINCREMENT, Terminart TEXT);
CREATE TABLE Gruppen (ID INTEGER PRIMARY KEY AUTOINCREMENT, Gruppe TEXT);
CREATE TABLE Länder (ID INTEGER PRIMARY KEY AUTOINCREMENT, Land TEXT);
CREATE TABLE FahrtenArten (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrtenArt TEXT);
CREATE TABLE KostenArten (ID INTEGER PRIMARY KEY AUTOINCREMENT, KostenArt TEXT);
CREATE TABLE Termine (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, Terminart TEXT, Ort TEXT, Kilometerstand TEXT,
  Datum TEXT, Zeit TEXT, Erledigt INTEGER DEFAULT 0, Bemerkungen TEXT, CalenderID INTEGER);
CREATE TABLE Kontakte (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, Gruppe TEXT, Firma TEXT, Anrede TEXT,
  Vorname TEXT, Nachname TEXT, Strasse TEXT, PLZ INTEGER, Ort TEXT, Zusatz TEXT, Land TEXT, Bemerkungen TEXT, Tel1 TEXT,
  Tel2 TEXT, Freifeld TEXT, Mail TEXT, Homepage TEXT, Aktiv INTEGER, Bild TEXT);
CREATE TABLE Dokumente (ID INTEGER PRIMARY KEY AUTOINCREMENT, KontaktID INTEGER, Dokument TEXT, Pfad TEXT, Datum TEXT, Zeit TEXT);
CREATE TABLE HauptDokumente (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, Dateiname TEXT, Pfad TEXT,
  Dateigrösse REAL, SpeicherdatumZeit TEXT, ZuletztAktualisiert TEXT);
CREATE TABLE Fahrtenbuch (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, Laufnummer INTEGER, Abfahrt TEXT,
  Ankunft TEXT, Von TEXT, Bis TEXT, VonKM TEXT, TotalKM TEXT, GefKM TEXT, Fahrer TEXT, Kennzeichen TEXT, Art TEXT,
  Anlass TEXT, Bemerkungen TEXT, Datum TEXT, Zeit TEXT);
CREATE TABLE Route (ID INTEGER PRIMARY KEY AUTOINCREMENT, NR INTEGER, AbOrt TEXT, BisOrt TEXT, KM REAL, Bemerkungen TEXT,
  Datum TEXT, Zeit TEXT);
CREATE TABLE Anlässe (ID INTEGER PRIMARY KEY AUTOINCREMENT, Anlass TEXT);
CREATE TABLE Schlüssel (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, Fahrer TEXT, Anzahl INTEGER, Nr TEXT,
  AbgabeAm TEXT, RückgabeAm TEXT, Verloren INTEGER, NeuerSchlüssel INTEGER, VerlorenAm TEXT, ErhaltenAm TEXT, Bemerkungen TEXT);
CREATE TABLE Reifen (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, EinbauAm TEXT, AusbauAm TEXT, Hersteller TEXT,
  Bezeichnung TEXT, Lieferant TEXT, Reifentyp TEXT, Breite REAL, Höhe REAL, Zoll REAL, [Alter] TEXT, Lagerort TEXT,
  Laufleistung REAL, KmStandEinbau REAL, KmStandAusbau REAL, DimVL REAL, DimVR REAL, DimHL REAL, DimHR REAL,
  Bemerkungen TEXT, PlainBemerkungen TEXT, Eingebaut INTEGER, Ausgebaut INTEGER);
CREATE TABLE ReifenHersteller (ID INTEGER PRIMARY KEY AUTOINCREMENT, Hersteller TEXT);
CREATE TABLE ReifenLagerorte (ID INTEGER PRIMARY KEY AUTOINCREMENT, Lagerorte TEXT);
-- The tables below are read and written only by clsMain and the detail dialogs; their dates are kept
-- as yyyy-MM-dd (HH:mm) so that a date range compares as text.
CREATE TABLE Reparaturen (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, Nr INTEGER, Datum TEXT, Beleg TEXT,
  KmStand REAL, Kosten REAL, MwSt REAL, Total REAL, Garage TEXT, Bezeichnung TEXT);
CREATE TABLE RepDokumente (ID INTEGER PRIMARY KEY AUTOINCREMENT, RepID INTEGER, Dokument TEXT, Pfad TEXT);
CREATE TABLE Schäden (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, Nr INTEGER, Datum TEXT, Zeit TEXT, Ort TEXT,
  Fahrer TEXT, KmStand REAL, SchadenNr TEXT, Betrag REAL, Behoben INTEGER, BehobenAm TEXT, Bemerkungen TEXT,
  MarkX INTEGER, MarkY INTEGER);
CREATE TABLE Übrigekosten (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, Nr INTEGER, Datum TEXT, Kostenart TEXT,
  Kosten REAL, MwSt REAL, Total REAL, Intervall TEXT, IntervallBis TEXT, Bemerkungen TEXT);
CREATE TABLE Tankdaten (ID INTEGER PRIMARY KEY AUTOINCREMENT, FahrzeugID INTEGER, Nr INTEGER, DatumZeit TEXT, KmStand REAL,
  Liter REAL, Literpreis REAL, Rabatt REAL, Total REAL, MwStBeleg INTEGER, Tankstelle TEXT, TankOrt TEXT, Treibstoffart TEXT,
  Kartennummer TEXT, Bemerkungen TEXT, ErfassDatum TEXT, ErfassZeit TEXT);
CREATE TABLE Lizenzdaten ([Key] TEXT, [Anz] INTEGER, Edition TEXT, Zahlung TEXT, [Datum] TEXT);
CREATE TABLE Sprachen (ID INTEGER PRIMARY KEY, Deutsch TEXT, Englisch TEXT);
-- Reports: the Access stand-in shows a report named R as the rows of the view R.
CREATE VIEW Lizenzinfos AS SELECT [Key], Anz, Edition, Zahlung, Datum FROM Lizenzdaten;
