-- PhoneDb, created when missing. Run by SetupDb.InitializeDatabase on the master connection.
CREATE DATABASE IF NOT EXISTS PhoneDb;
