-- Structure commune aux deux modèles de base (ObvenixDataInit.db et ObvenixDataUpdate.db),
-- tables de référence et requêtes stockées dans APPSETTINGS (VersionBdd = 6).
-- Les tables de l'utilisateur restent vides ici : ImportUserDB y recopie ses lignes.

BEGIN TRANSACTION;

-- ---------------------------------------------------------------------------
-- Tables
-- ---------------------------------------------------------------------------

CREATE TABLE APPSETTINGS (
    NAME  VARCHAR(100),
    VALUE TEXT
);

CREATE TABLE t_Pays (
    N_pays INTEGER PRIMARY KEY AUTOINCREMENT,
    Pays   TEXT NOT NULL UNIQUE
);

CREATE TABLE t_Pays_lang (
    N_pays  INTEGER NOT NULL,
    Pays_FR TEXT,
    Pays_EN TEXT
);

CREATE TABLE t_Couleurs (
    N_couleur INTEGER PRIMARY KEY,
    Couleur   TEXT NOT NULL
);

CREATE TABLE t_Couleurs_lang (
    N_couleur  INTEGER NOT NULL,
    Couleur_FR TEXT,
    Couleur_EN TEXT
);

CREATE TABLE t_Format (
    Format TEXT NOT NULL
);

CREATE TABLE t_Regions (
    N_region INTEGER PRIMARY KEY AUTOINCREMENT,
    Region   VARCHAR(20) NOT NULL UNIQUE,
    N_pays   INTEGER
);

CREATE TABLE t_Appellations (
    N_appellation INTEGER PRIMARY KEY AUTOINCREMENT,
    Appellation   VARCHAR(60) NOT NULL UNIQUE,
    N_region      INTEGER
);

CREATE TABLE t_Cepages (
    N_cep  INTEGER PRIMARY KEY AUTOINCREMENT,
    Cepage VARCHAR(25) NOT NULL
);

CREATE TABLE t_Vins (
    N_vin       INTEGER PRIMARY KEY AUTOINCREMENT,
    N_pays      INTEGER NOT NULL,
    Domaine     VARCHAR(50) NOT NULL,
    Proprio     VARCHAR(80),
    Complements TEXT
);

CREATE TABLE t_References (
    N_ref         INTEGER PRIMARY KEY AUTOINCREMENT,
    N_vin         INTEGER NOT NULL,
    N_region      INTEGER,
    N_appellation INTEGER,
    N_couleur     INTEGER NOT NULL,
    Cuvee         VARCHAR(50),
    Millesime     INTEGER,
    Format        VARCHAR(30) NOT NULL,
    Apogee        INTEGER
);

CREATE TABLE t_VinsAchat (
    N_achat   INTEGER PRIMARY KEY AUTOINCREMENT,
    N_ref     INTEGER,
    DateAchat TEXT NOT NULL,
    Prix      DOUBLE,
    LieuAchat VARCHAR(50),
    QteAchat  INTEGER NOT NULL
);

CREATE TABLE t_VinsConsom (
    N_consom    INTEGER PRIMARY KEY AUTOINCREMENT,
    N_ref       INTEGER,
    DateDegust  TEXT NOT NULL,
    QteConsom   INTEGER NOT NULL,
    Mets        VARCHAR(50),
    Guests      VARCHAR(50),
    NotesDegust VARCHAR(500),
    Rating      INTEGER,
    Accord      INTEGER
);

CREATE TABLE t_RefCep (
    N_ref   INTEGER,
    TauxCep INTEGER,
    N_cep   INTEGER
);

CREATE INDEX i_References_N_vin ON t_References (N_vin);
CREATE INDEX i_VinsAchat_N_ref ON t_VinsAchat (N_ref);
CREATE INDEX i_VinsConsom_N_ref ON t_VinsConsom (N_ref);
CREATE INDEX i_RefCep_N_ref ON t_RefCep (N_ref);

-- ---------------------------------------------------------------------------
-- Suppressions en cascade (les clés étrangères ne sont pas activées)
-- ---------------------------------------------------------------------------

CREATE TRIGGER tr_Vins_delete AFTER DELETE ON t_Vins
BEGIN
    DELETE FROM t_References WHERE N_vin = OLD.N_vin;
END;

CREATE TRIGGER tr_References_delete AFTER DELETE ON t_References
BEGIN
    DELETE FROM t_VinsAchat WHERE N_ref = OLD.N_ref;
    DELETE FROM t_VinsConsom WHERE N_ref = OLD.N_ref;
    DELETE FROM t_RefCep WHERE N_ref = OLD.N_ref;
END;

CREATE TRIGGER tr_Regions_delete AFTER DELETE ON t_Regions
BEGIN
    UPDATE t_References SET N_region = NULL WHERE N_region = OLD.N_region;
    DELETE FROM t_Appellations WHERE N_region = OLD.N_region;
END;

CREATE TRIGGER tr_Appellations_delete AFTER DELETE ON t_Appellations
BEGIN
    UPDATE t_References SET N_appellation = NULL WHERE N_appellation = OLD.N_appellation;
END;

-- ---------------------------------------------------------------------------
-- Pays (noms réécrits au démarrage depuis t_Pays_lang selon la langue)
-- ---------------------------------------------------------------------------

INSERT INTO t_Pays (N_pays, Pays) VALUES (1, 'France');
INSERT INTO t_Pays (N_pays, Pays) VALUES (2, 'Italie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (3, 'Espagne');
INSERT INTO t_Pays (N_pays, Pays) VALUES (4, 'Portugal');
INSERT INTO t_Pays (N_pays, Pays) VALUES (5, 'Allemagne');
INSERT INTO t_Pays (N_pays, Pays) VALUES (6, 'Autriche');
INSERT INTO t_Pays (N_pays, Pays) VALUES (7, 'Suisse');
INSERT INTO t_Pays (N_pays, Pays) VALUES (8, 'Luxembourg');
INSERT INTO t_Pays (N_pays, Pays) VALUES (9, 'Grèce');
INSERT INTO t_Pays (N_pays, Pays) VALUES (10, 'Hongrie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (11, 'Roumanie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (12, 'Bulgarie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (13, 'Slovénie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (14, 'Croatie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (15, 'Géorgie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (16, 'Moldavie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (17, 'Royaume-Uni');
INSERT INTO t_Pays (N_pays, Pays) VALUES (18, 'Liban');
INSERT INTO t_Pays (N_pays, Pays) VALUES (19, 'Israël');
INSERT INTO t_Pays (N_pays, Pays) VALUES (20, 'Turquie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (21, 'Maroc');
INSERT INTO t_Pays (N_pays, Pays) VALUES (22, 'Algérie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (23, 'Tunisie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (24, 'Afrique du Sud');
INSERT INTO t_Pays (N_pays, Pays) VALUES (25, 'États-Unis');
INSERT INTO t_Pays (N_pays, Pays) VALUES (26, 'Canada');
INSERT INTO t_Pays (N_pays, Pays) VALUES (27, 'Mexique');
INSERT INTO t_Pays (N_pays, Pays) VALUES (28, 'Chili');
INSERT INTO t_Pays (N_pays, Pays) VALUES (29, 'Argentine');
INSERT INTO t_Pays (N_pays, Pays) VALUES (30, 'Uruguay');
INSERT INTO t_Pays (N_pays, Pays) VALUES (31, 'Brésil');
INSERT INTO t_Pays (N_pays, Pays) VALUES (32, 'Australie');
INSERT INTO t_Pays (N_pays, Pays) VALUES (33, 'Nouvelle-Zélande');
INSERT INTO t_Pays (N_pays, Pays) VALUES (34, 'Chine');
INSERT INTO t_Pays (N_pays, Pays) VALUES (35, 'Japon');

INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (1, 'France', 'France');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (2, 'Italie', 'Italy');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (3, 'Espagne', 'Spain');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (4, 'Portugal', 'Portugal');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (5, 'Allemagne', 'Germany');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (6, 'Autriche', 'Austria');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (7, 'Suisse', 'Switzerland');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (8, 'Luxembourg', 'Luxembourg');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (9, 'Grèce', 'Greece');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (10, 'Hongrie', 'Hungary');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (11, 'Roumanie', 'Romania');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (12, 'Bulgarie', 'Bulgaria');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (13, 'Slovénie', 'Slovenia');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (14, 'Croatie', 'Croatia');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (15, 'Géorgie', 'Georgia');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (16, 'Moldavie', 'Moldova');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (17, 'Royaume-Uni', 'United Kingdom');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (18, 'Liban', 'Lebanon');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (19, 'Israël', 'Israel');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (20, 'Turquie', 'Turkey');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (21, 'Maroc', 'Morocco');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (22, 'Algérie', 'Algeria');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (23, 'Tunisie', 'Tunisia');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (24, 'Afrique du Sud', 'South Africa');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (25, 'États-Unis', 'United States');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (26, 'Canada', 'Canada');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (27, 'Mexique', 'Mexico');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (28, 'Chili', 'Chile');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (29, 'Argentine', 'Argentina');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (30, 'Uruguay', 'Uruguay');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (31, 'Brésil', 'Brazil');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (32, 'Australie', 'Australia');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (33, 'Nouvelle-Zélande', 'New Zealand');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (34, 'Chine', 'China');
INSERT INTO t_Pays_lang (N_pays, Pays_FR, Pays_EN) VALUES (35, 'Japon', 'Japan');

-- ---------------------------------------------------------------------------
-- Couleurs (noms identiques aux ressources Lang Couleur1 à Couleur9)
-- ---------------------------------------------------------------------------

INSERT INTO t_Couleurs (N_couleur, Couleur) VALUES (1, 'Blanc');
INSERT INTO t_Couleurs (N_couleur, Couleur) VALUES (2, 'Blanc moelleux');
INSERT INTO t_Couleurs (N_couleur, Couleur) VALUES (3, 'Blanc liquoreux');
INSERT INTO t_Couleurs (N_couleur, Couleur) VALUES (4, 'Absent, à racheter');
INSERT INTO t_Couleurs (N_couleur, Couleur) VALUES (5, 'Rosé');
INSERT INTO t_Couleurs (N_couleur, Couleur) VALUES (6, 'Rouge');
INSERT INTO t_Couleurs (N_couleur, Couleur) VALUES (7, 'Vin doux naturel');
INSERT INTO t_Couleurs (N_couleur, Couleur) VALUES (8, 'Effervescent');
INSERT INTO t_Couleurs (N_couleur, Couleur) VALUES (9, 'Périmé');

INSERT INTO t_Couleurs_lang (N_couleur, Couleur_FR, Couleur_EN) VALUES (1, 'Blanc', 'White');
INSERT INTO t_Couleurs_lang (N_couleur, Couleur_FR, Couleur_EN) VALUES (2, 'Blanc moelleux', 'Medium sweet white');
INSERT INTO t_Couleurs_lang (N_couleur, Couleur_FR, Couleur_EN) VALUES (3, 'Blanc liquoreux', 'Sweet white');
INSERT INTO t_Couleurs_lang (N_couleur, Couleur_FR, Couleur_EN) VALUES (4, 'Absent, à racheter', 'Missing, to buy again');
INSERT INTO t_Couleurs_lang (N_couleur, Couleur_FR, Couleur_EN) VALUES (5, 'Rosé', 'Rosé');
INSERT INTO t_Couleurs_lang (N_couleur, Couleur_FR, Couleur_EN) VALUES (6, 'Rouge', 'Red');
INSERT INTO t_Couleurs_lang (N_couleur, Couleur_FR, Couleur_EN) VALUES (7, 'Vin doux naturel', 'Fortified wine');
INSERT INTO t_Couleurs_lang (N_couleur, Couleur_FR, Couleur_EN) VALUES (8, 'Effervescent', 'Sparkling');
INSERT INTO t_Couleurs_lang (N_couleur, Couleur_FR, Couleur_EN) VALUES (9, 'Périmé', 'Past its best');

-- ---------------------------------------------------------------------------
-- Formats de bouteille (non traduits)
-- ---------------------------------------------------------------------------

INSERT INTO t_Format (Format) VALUES ('Piccolo 20 cl');
INSERT INTO t_Format (Format) VALUES ('Demi-bouteille 37,5 cl');
INSERT INTO t_Format (Format) VALUES ('Pot 46 cl');
INSERT INTO t_Format (Format) VALUES ('Jennie 50 cl');
INSERT INTO t_Format (Format) VALUES ('Clavelin 62 cl');
INSERT INTO t_Format (Format) VALUES ('Bouteille 75 cl');
INSERT INTO t_Format (Format) VALUES ('Magnum 1,5 l');
INSERT INTO t_Format (Format) VALUES ('Jéroboam 3 l');
INSERT INTO t_Format (Format) VALUES ('Réhoboam 4,5 l');
INSERT INTO t_Format (Format) VALUES ('Mathusalem 6 l');
INSERT INTO t_Format (Format) VALUES ('Salmanazar 9 l');
INSERT INTO t_Format (Format) VALUES ('Balthazar 12 l');
INSERT INTO t_Format (Format) VALUES ('Nabuchodonosor 15 l');

-- ---------------------------------------------------------------------------
-- Contenu de la cave : une ligne par référence, stock nul compris
-- (QuantiteDetenue = bouteilles achetées - bouteilles consommées)
-- ---------------------------------------------------------------------------

CREATE VIEW v_CaveListeContenu AS
SELECT r.N_ref AS N_ref, v.N_vin AS N_vin, p.Pays AS Pays, rg.Region AS Region, ap.Appellation AS Appellation,
       c.Couleur AS Couleur, v.Domaine AS Domaine, v.Proprio AS Proprio, v.Complements AS Complements, r.Cuvee AS Cuvee,
       (SELECT group_concat(x.Cep, ', ')
          FROM (SELECT ce.Cepage || COALESCE(' ' || rc.TauxCep || '%', '') AS Cep
                  FROM t_RefCep rc JOIN t_Cepages ce ON ce.N_cep = rc.N_cep
                 WHERE rc.N_ref = r.N_ref
                 ORDER BY rc.TauxCep DESC, ce.Cepage) x) AS Cepages,
       r.Millesime AS Millesime, r.Format AS Format, r.Apogee AS Apogee,
       CAST(COALESCE((SELECT SUM(a.QteAchat) FROM t_VinsAchat a WHERE a.N_ref = r.N_ref), 0)
          - COALESCE((SELECT SUM(k.QteConsom) FROM t_VinsConsom k WHERE k.N_ref = r.N_ref), 0) AS INTEGER) AS QuantiteDetenue
  FROM t_References r
  JOIN t_Vins v ON v.N_vin = r.N_vin
  JOIN t_Pays p ON p.N_pays = v.N_pays
  LEFT JOIN t_Regions rg ON rg.N_region = r.N_region
  LEFT JOIN t_Appellations ap ON ap.N_appellation = r.N_appellation
  JOIN t_Couleurs c ON c.N_couleur = r.N_couleur;

-- ---------------------------------------------------------------------------
-- Requêtes stockées (une instruction chacune, sans ';' final ni commentaire :
-- le code leur ajoute WHERE, HAVING ou les place entre parenthèses)
-- ---------------------------------------------------------------------------

INSERT INTO APPSETTINGS (NAME, VALUE) VALUES ('VersionBdd', '6');

INSERT INTO APPSETTINGS (NAME, VALUE) VALUES ('r_Cave_Liste_Contenu',
'SELECT N_ref, N_vin, Pays, Region, Appellation, Couleur, Domaine, Proprio, Complements, Cuvee, Cepages,
 Millesime, Format, Apogee, QuantiteDetenue
 FROM v_CaveListeContenu');

INSERT INTO APPSETTINGS (NAME, VALUE) VALUES ('r_ListeDegust',
'SELECT t_VinsConsom.N_consom AS N_consom, t_VinsConsom.N_ref AS N_ref, t_Vins.N_vin AS N_vin, t_VinsConsom.DateDegust AS DateDegust,
 t_Pays.Pays AS Pays, t_Regions.Region AS Region, t_Appellations.Appellation AS Appellation, t_Couleurs.Couleur AS Couleur,
 t_Vins.Domaine AS Domaine, t_References.Cuvee AS Cuvee, t_References.Millesime AS Millesime,
 t_VinsConsom.Mets AS Mets, t_VinsConsom.Guests AS Guests, t_VinsConsom.Rating AS Rating, t_VinsConsom.Accord AS Accord,
 (SELECT Cepages FROM v_CaveListeContenu cl WHERE cl.N_ref = t_References.N_ref) AS Cepages
 FROM t_References
 INNER JOIN t_Vins ON t_Vins.N_vin = t_References.N_vin
 INNER JOIN t_Pays ON t_Pays.N_pays = t_Vins.N_pays
 LEFT OUTER JOIN t_Regions ON t_Regions.N_region = t_References.N_region
 LEFT OUTER JOIN t_Appellations ON t_Appellations.N_appellation = t_References.N_appellation
 INNER JOIN t_Couleurs ON t_Couleurs.N_couleur = t_References.N_couleur
 INNER JOIN t_VinsConsom ON t_VinsConsom.N_ref = t_References.N_ref
 ORDER BY t_VinsConsom.DateDegust DESC, t_Pays.Pays, t_Regions.Region, t_Appellations.Appellation, t_Couleurs.Couleur, t_References.Millesime');

INSERT INTO APPSETTINGS (NAME, VALUE) VALUES ('r_PrixMoyen',
'SELECT N_ref, SUM(Prix * QteAchat) / SUM(QteAchat) AS PrixMoyen FROM t_VinsAchat GROUP BY N_ref');

INSERT INTO APPSETTINGS (NAME, VALUE) VALUES ('r_QteDetenue',
'SELECT COALESCE((SELECT SUM(a.QteAchat) FROM t_VinsAchat a WHERE a.N_ref = t_References.N_ref), 0)
 - COALESCE((SELECT SUM(k.QteConsom) FROM t_VinsConsom k WHERE k.N_ref = t_References.N_ref), 0)
 FROM t_References GROUP BY t_References.N_ref');

INSERT INTO APPSETTINGS (NAME, VALUE) VALUES ('r_NbVinsAchetes',
'SELECT SUM(QteAchat) FROM (SELECT cl.*, a.QteAchat AS QteAchat FROM v_CaveListeContenu cl JOIN t_VinsAchat a USING (N_ref))');

INSERT INTO APPSETTINGS (NAME, VALUE) VALUES ('r_NbVinsConsom',
'SELECT SUM(QteConsom) FROM (SELECT cl.*, k.QteConsom AS QteConsom FROM v_CaveListeContenu cl JOIN t_VinsConsom k USING (N_ref))');

INSERT INTO APPSETTINGS (NAME, VALUE) VALUES ('Début_r_TotalCave',
'SELECT SUM(QuantiteDetenue * PrixMoyen) FROM (SELECT cl.*, pm.PrixMoyen AS PrixMoyen FROM v_CaveListeContenu cl
 LEFT JOIN (SELECT N_ref, SUM(Prix * QteAchat) / SUM(QteAchat) AS PrixMoyen FROM t_VinsAchat GROUP BY N_ref) pm USING (N_ref)
 GROUP BY cl.N_ref');

INSERT INTO APPSETTINGS (NAME, VALUE) VALUES ('Fin_r_TotalCave', ')');

COMMIT;
