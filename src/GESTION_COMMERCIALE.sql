-- Schéma de la base GESTION_COMMERCIALE : les tables et colonnes de GESTION_COMMERCIALEDataSet.
-- code_client et code_contact sont numérotés par la base.
CREATE TABLE CLIENT (
    code_client INTEGER PRIMARY KEY,
    type_client VARCHAR(200),
    categorie_client VARCHAR(200),
    nom_client VARCHAR(1000),
    addresse_client TEXT,
    code_postal_client VARCHAR(255),
    ville_client VARCHAR(200),
    telephone_client VARCHAR(255),
    portable_client VARCHAR(255),
    fax_client VARCHAR(255),
    site_web_client VARCHAR(250)
);
CREATE TABLE CONTACT (
    code_contact INTEGER PRIMARY KEY,
    code_client INTEGER,
    type_contact VARCHAR(255),
    genre_contact VARCHAR(255),
    fonction_contact VARCHAR(255),
    nom_contact VARCHAR(255),
    prenom_contact VARCHAR(255),
    addresse_contact VARCHAR(255),
    addresse2_contact VARCHAR(255),
    ville_contact VARCHAR(255),
    codepostal_contact VARCHAR(255),
    pays_contact VARCHAR(255),
    email_contact VARCHAR(255),
    telephone_contact VARCHAR(255),
    portable_contact VARCHAR(255),
    fax_contact VARCHAR(255)
);
CREATE TABLE TYPE_CLIENT (type_client VARCHAR(1000) NOT NULL PRIMARY KEY);
CREATE TABLE CATEGORIE_CLIENT (categorie_client VARCHAR(1000) NOT NULL PRIMARY KEY);
CREATE TABLE TYPE_CONTACT (type_contact VARCHAR(1000) NOT NULL PRIMARY KEY);
CREATE TABLE GENRE_CONTACT (genre_contact VARCHAR(1000) NOT NULL PRIMARY KEY);
CREATE TABLE FONCTION_CONTACT (fonction_contact VARCHAR(1000) NOT NULL PRIMARY KEY);
