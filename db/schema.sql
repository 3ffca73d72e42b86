-- The ValriNix database: the fiscalized receipts and the articles. Safe to run again.
CREATE TABLE IF NOT EXISTS Racuni (
    ID serial PRIMARY KEY,
    DATUM timestamp NOT NULL,
    SEND text NOT NULL,
    RESPOND text NOT NULL
);

CREATE TABLE IF NOT EXISTS Sifar (
    ID serial PRIMARY KEY,
    gtin varchar(18),
    naziv varchar(30) NOT NULL,
    jmere varchar(5),
    jcena numeric(12, 2) NOT NULL,
    labels varchar(30),
    opis text
);
