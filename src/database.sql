-- Databáze skladu pro dsData; lze spustit znovu.
CREATE TABLE IF NOT EXISTS tblMerneJednotky (
    ID_Merna_Jed integer PRIMARY KEY,
    Popis text
);

CREATE TABLE IF NOT EXISTS tblMaterial (
    ID_Materialu integer PRIMARY KEY,
    Nazev_Mat text,
    ID_Merna_Jed integer REFERENCES tblMerneJednotky,
    Mnoz_Poj integer,
    Mnoz_Do_Pa integer,
    Datum timestamp,
    Koment text
);

INSERT INTO tblMerneJednotky (ID_Merna_Jed, Popis) VALUES (1, 'ks'), (2, 'kg'), (3, 'm')
    ON CONFLICT DO NOTHING;
