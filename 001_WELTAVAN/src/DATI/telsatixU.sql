-- Template of the user database (DATI\telsatixU.db), copied into the user's folder on first run.
PRAGMA user_version=1;
