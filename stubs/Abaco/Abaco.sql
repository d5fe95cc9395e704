-- Stand-in for the accounting program's database (ApriDBAbaco in basModulo.vb): only the tables
-- and columns CU2015 reads (the company import and the section H import from withholding
-- movements). Run it one statement at a time into a new SQLite file and point the settings
-- AbaAziendale\Costanti (CartellaProgramma, TipoServer=ACCESS, PathDBAccess) at that file.
CREATE TABLE Aziende (
  CodiceAz TEXT (20) NOT NULL PRIMARY KEY
);

CREATE TABLE Anagrafiche (
  CodiceAna TEXT (20) NOT NULL PRIMARY KEY,
  CodiceFiscale TEXT (16),
  RagioneSociale TEXT (255),
  Nome TEXT (60),
  Persona YESNO DEFAULT 0,
  Comune TEXT (60),
  Provincia TEXT (2),
  CAP TEXT (5),
  Indirizzo TEXT (255),
  NumeroCivico TEXT (10),
  Telefono1 TEXT (20),
  Email TEXT (100)
);

CREATE TABLE AnaPerFis (
  CodiceAna TEXT (20) NOT NULL PRIMARY KEY,
  CodiceFiscale TEXT (16),
  Cognome TEXT (60),
  Nome TEXT (60),
  Sesso TEXT (1),
  DataNascita DATE,
  ComuneNascita TEXT (60),
  ProvinciaNascita TEXT (2),
  Comune TEXT (60),
  Provincia TEXT (2)
);

CREATE TABLE MovRA (
  CODICEAZ TEXT (20),
  CodiceAna TEXT (20),
  TipoTributo TEXT (4),
  DataOperazione DATE,
  AzioneSuRitenuta TEXT (1),
  TotaleCorrisposto CURRENCY DEFAULT 0,
  SommaNonSoggetta CURRENCY DEFAULT 0,
  QuotaProvvigioni CURRENCY DEFAULT 0,
  SommaNonSoggettaConv CURRENCY DEFAULT 0,
  SpeseAnticipate CURRENCY DEFAULT 0,
  Imponibile CURRENCY DEFAULT 0,
  ImportoRitenuta CURRENCY DEFAULT 0,
  RitenutaSospesa CURRENCY DEFAULT 0
);
