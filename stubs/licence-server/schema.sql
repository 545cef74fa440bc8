-- Stand-in for the Talvivex licence database (klumbupremium) that MemoPad's activation and licence
-- checks query. MemoPadSerial holds no rows: this licence server stand-in refuses every name and serial.
CREATE DATABASE IF NOT EXISTS klumbupremium;
USE klumbupremium;

CREATE TABLE IF NOT EXISTS MemoPadSerial (
  NAME VARCHAR(255) NOT NULL,
  SERIAL VARCHAR(255) NOT NULL
);
DELETE FROM MemoPadSerial;

CREATE TABLE IF NOT EXISTS Users (
  Username VARCHAR(255) NOT NULL PRIMARY KEY,
  Points INT NOT NULL DEFAULT 0
);

-- The account of the connection strings; MySql.Data 6.9 signs in with mysql_native_password.
CREATE OR REPLACE USER 'talvivex'@'127.0.0.1' IDENTIFIED VIA mysql_native_password USING PASSWORD('YOUR_DB_PASSWORD');
CREATE OR REPLACE USER 'talvivex'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('YOUR_DB_PASSWORD');
GRANT SELECT, UPDATE ON klumbupremium.* TO 'talvivex'@'127.0.0.1', 'talvivex'@'localhost';
