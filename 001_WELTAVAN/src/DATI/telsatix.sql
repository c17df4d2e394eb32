-- Catalogue of the program (DATI\telsatix.db), encrypted under Database.psswdZenvozo.
PRAGMA key='DB_PASSWORD_PLACEHOLDER_2';
PRAGMA user_version=1;
