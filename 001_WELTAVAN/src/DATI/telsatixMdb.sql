-- Shared Telsatix material catalogue (DATI\telsatix.mdb), in the form of the Jet stand-in (an
-- SQLite file), encrypted under Database.psswd.
PRAGMA key='DB_PASSWORD_PLACEHOLDER';
PRAGMA user_version=1;
