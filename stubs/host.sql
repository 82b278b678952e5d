-- Stand-in of the host's tables on PostgreSQL (the product runs on SQL Server): property and object
-- master data, persons, lift points and appointments, only the columns that the plug-in reads.
-- SQL Server concatenates text with +; so does this database.
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, PROCEDURE = textcat);

CREATE TABLE t_liegenschaft (
    lieg_id varchar(6) PRIMARY KEY,
    wirtschaftskoerper varchar(255),
    eigentum varchar(100),
    strasse varchar(255),
    hausnr varchar(20),
    plz varchar(50),
    ort varchar(255)
);

CREATE TABLE t_objekt (
    lieg_id varchar(6) NOT NULL,
    objekt_id varchar(3) NOT NULL,
    objekttyp varchar(255),
    objektbezeichnung varchar(255),
    PRIMARY KEY (lieg_id, objekt_id)
);

CREATE TABLE t_fms_person (
    pnr varchar(20) PRIMARY KEY,
    ident varchar(100),
    dstnrzk varchar(20),
    vnam varchar(100),
    fnam varchar(100)
);

CREATE TABLE t_items_point (
    rkv_id varchar(16) PRIMARY KEY
);

CREATE TABLE t_fm_termine (
    id serial PRIMARY KEY,
    bereich varchar(100),
    terkategorie varchar(100),
    zuid integer,
    schluessel varchar(50),
    erinnerungsdt timestamp,
    erledigungsdt timestamp,
    datum1 timestamp,
    intervall integer,
    intervall_eh varchar(10),
    name varchar(255),
    beschreibung varchar(1000)
);
