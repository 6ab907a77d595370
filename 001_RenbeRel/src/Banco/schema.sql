-- RenbeRel's database: the tables and columns the program's jobs use. Tables are MX<ALIAS>CFI,
-- columns CFI<FIELD><ALIAS>, and SR_RECNO is each table's record number.

-- Bank-statement grouping codes (ALB) and the links of a bank's statement entries to them (RAB).
CREATE TABLE IF NOT EXISTS MXALBCFI (
    SR_RECNO SERIAL PRIMARY KEY,
    CFICODALB INTEGER NOT NULL DEFAULT 0,
    CFIDESALB VARCHAR(60) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS MXRABCFI (
    SR_RECNO SERIAL PRIMARY KEY,
    CFINBARAB CHAR(3) NOT NULL DEFAULT '',
    CFIDESRAB VARCHAR(100) NOT NULL DEFAULT '',
    CFIALBRAB INTEGER NOT NULL DEFAULT 0
);
