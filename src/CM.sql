CREATE TABLE Banques (CodeBanque TEXT, Banque TEXT);
CREATE TABLE Ville (CodeVille TEXT, NomVille TEXT);
CREATE TABLE Siege (CodeSiege TEXT, NomSiege TEXT);
CREATE TABLE Salarie (ID INTEGER PRIMARY KEY AUTOINCREMENT, NumSalarie INTEGER, NomEtPrenom TEXT, CIN TEXT, Matricule TEXT, NumCompte TEXT);
CREATE TABLE Tiers (ID INTEGER PRIMARY KEY AUTOINCREMENT, NumTiers INTEGER, NomTiers TEXT, IdNational TEXT, NumCompte TEXT);
CREATE TABLE Fournisseur (ID INTEGER PRIMARY KEY AUTOINCREMENT, NumFournisseur INTEGER, NomFournisseur TEXT, IDNational TEXT, NumCompte TEXT, Banque TEXT, Telephone TEXT, Fax TEXT, CapitalSocial TEXT, AdresseLigne1 TEXT, AdresseLigne2 TEXT, SiegeSocial TEXT,
  NomMandataire1 TEXT, FonctionMandataire1 TEXT, TelMandataire1 TEXT, FaxMandataire1 TEXT, EmailMandataire1 TEXT, CINMandataire1 TEXT,
  NomMandataire2 TEXT, FonctionMandataire2 TEXT, TelMandataire2 TEXT, FaxMandataire2 TEXT, EmailMandataire2 TEXT, CINMandataire2 TEXT);
CREATE TABLE NumComptesDonneur (ID INTEGER PRIMARY KEY AUTOINCREMENT, NumCompte TEXT, Principal BOOLEAN);
CREATE TABLE LotVirementSalaire (ID INTEGER PRIMARY KEY AUTOINCREMENT, DateOrdre DATETIME, Reference TEXT, Objet TEXT, NumCompte TEXT, NbrVirements INTEGER);
CREATE TABLE LotVirementTiers (ID INTEGER PRIMARY KEY AUTOINCREMENT, DateOrdre DATETIME, Reference TEXT, Objet TEXT, NumCompte TEXT, NbrVirements INTEGER);
CREATE TABLE LotVirementVcom (ID INTEGER PRIMARY KEY AUTOINCREMENT, DateOrdre DATETIME, Reference TEXT, Objet TEXT, NumCompte TEXT, NbrVirements INTEGER);
CREATE TABLE VirementTiers (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDLot INTEGER, NumVirement INTEGER, IDTiers INTEGER, Montant DOUBLE, NumRemise TEXT, ReferenceInterne TEXT, DateEcheance DATETIME);
CREATE TABLE VirementVCOM (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDLot INTEGER, NumVirement INTEGER, IDFournisseur INTEGER, Montant DOUBLE, DateEcheance DATETIME, NumRemise TEXT, ReferenceInterne TEXT, ReferenceCommerciale TEXT);
CREATE TABLE VirementSalarie (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDLot INTEGER, NumVirement INTEGER, IDSalarie INTEGER, Montant DOUBLE, NumRemise TEXT, ReferenceInterne TEXT, ReferenceCommerciale TEXT);
