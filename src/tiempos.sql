-- Schema of the local SistemaTiempos database, with seed rows.
-- Make the database with: sqlite3 tiempos.db < tiempos.sql
CREATE TABLE tipossorteo (
    id INTEGER PRIMARY KEY,
    descripcion TEXT NOT NULL,
    hora_bloqueo TEXT NOT NULL,          -- 'HH:MM:SS', the draw closes for sales after it
    es_reventado TEXT NOT NULL DEFAULT 'N',
    juega_triplex TEXT NOT NULL DEFAULT 'N'
);

CREATE TABLE ventatiemposenc (
    id INTEGER PRIMARY KEY AUTOINCREMENT,  -- the ticket number
    tiposorteo INTEGER NOT NULL REFERENCES tipossorteo(id),
    fechadesorteo TEXT NOT NULL,           -- 'yyyy-MM-dd'
    cliente TEXT,
    fecha TEXT,                            -- time of the sale, 'yyyy-MM-dd HH:mm:ss'
    estado TEXT NOT NULL DEFAULT 'V',      -- 'V' sold, 'A' cancelled
    total INTEGER NOT NULL DEFAULT 0
);

CREATE TABLE ventatiemposdet (
    id INTEGER NOT NULL REFERENCES ventatiemposenc(id),
    numero INTEGER NOT NULL,
    monto INTEGER NOT NULL DEFAULT 0,
    monto_reventado INTEGER NOT NULL DEFAULT 0
);

CREATE TABLE numsrestring (
    sorteo INTEGER NOT NULL REFERENCES tipossorteo(id),
    numero INTEGER NOT NULL,
    montopermitido INTEGER NOT NULL DEFAULT 0,  -- 0: the limit is porcentaje of the draw's sales
    porcentaje INTEGER NOT NULL DEFAULT 0,
    bloquear TEXT NOT NULL DEFAULT 'N'
);

CREATE TABLE configuracion (
    descripcion TEXT PRIMARY KEY,
    parametros TEXT
);

INSERT INTO configuracion VALUES ('nombre_impre', 'PDF');

INSERT INTO tipossorteo VALUES (1, 'Mediodía', '12:55:00', 'N', 'N');
INSERT INTO tipossorteo VALUES (2, 'Tarde', '16:30:00', 'N', 'N');
INSERT INTO tipossorteo VALUES (3, 'Noche', '23:59:00', 'N', 'N');
INSERT INTO tipossorteo VALUES (4, 'Reventados', '23:59:00', 'S', 'N');
