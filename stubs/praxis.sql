-- Stand-in for the practice database (Praxis on Oracle, reached by the program as DSN PRX3, user
-- QUERY): a local PostgreSQL database "praxis" with the two tables the menu item
-- "Update Patients.txt from Praxis" reads. Loaded by stubs/praxis-db.sh as the postgres user;
-- loading it again starts afresh. Unquoted names fold to lower case, as the program's SQL does.
SELECT 'CREATE DATABASE praxis' WHERE NOT EXISTS (SELECT FROM pg_database WHERE datname = 'praxis')\gexec
\connect praxis
SET client_min_messages TO WARNING;

DROP SCHEMA IF EXISTS PRAXIS3 CASCADE;
CREATE SCHEMA PRAXIS3;

CREATE TABLE PRAXIS3.PROVIDER (
    ID        INTEGER PRIMARY KEY,
    UPIN      VARCHAR(10),
    LASTNAME  VARCHAR(40),
    FIRSTNAME VARCHAR(40)
);

CREATE TABLE PRAXIS3.PATIENT (
    REGNO             VARCHAR(20) PRIMARY KEY,
    FIRSTNAME         VARCHAR(40),
    LASTNAME          VARCHAR(40),
    GENDER            VARCHAR(6),
    DOB               DATE,
    PRIMARYPROVIDERID INTEGER REFERENCES PRAXIS3.PROVIDER (ID)
);

-- A 6-character UPIN and a 10-character NPI: the main window tells them apart by length.
INSERT INTO PRAXIS3.PROVIDER VALUES
    (1, 'B12345', 'WELBY', 'MARCUS'),
    (2, '1234567893', 'KILDARE', 'JAMES');

INSERT INTO PRAXIS3.PATIENT VALUES
    ('1001', 'ANNA', 'SMITH', 'FEMALE', '1980-03-14', 1),
    ('1002', 'ROBERT', 'JONES', 'MALE', '1955-11-02', 2),
    ('1003', 'MARIA', 'GARCIA', 'FEMALE', '2001-07-30', 1);

-- The program logs in as QUERY (upper case, as its connection string sends it) with the
-- password written in its connection string, and only reads.
DO $$
BEGIN
    IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'QUERY') THEN
        CREATE ROLE "QUERY";
    END IF;
END
$$;
ALTER ROLE "QUERY" LOGIN PASSWORD 'YOUR_PASSWORD';
GRANT CONNECT ON DATABASE praxis TO "QUERY";
GRANT USAGE ON SCHEMA PRAXIS3 TO "QUERY";
GRANT SELECT ON ALL TABLES IN SCHEMA PRAXIS3 TO "QUERY";
