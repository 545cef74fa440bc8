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

-- The first commit's placeholder account of Manage_License's check (MemoPadSerial in <database>) and
-- DownloadUpdate's points update (Users in <db-name>): the same tables, the same empty licence table.
CREATE DATABASE IF NOT EXISTS `<database>`;
CREATE TABLE IF NOT EXISTS `<database>`.MemoPadSerial LIKE MemoPadSerial;
DELETE FROM `<database>`.MemoPadSerial;
CREATE DATABASE IF NOT EXISTS `<db-name>`;
CREATE TABLE IF NOT EXISTS `<db-name>`.Users LIKE Users;
CREATE OR REPLACE USER '<db-user>'@'127.0.0.1' IDENTIFIED VIA mysql_native_password USING PASSWORD('<db-password>');
CREATE OR REPLACE USER '<db-user>'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('<db-password>');
GRANT SELECT ON `<database>`.* TO '<db-user>'@'127.0.0.1', '<db-user>'@'localhost';
GRANT SELECT, UPDATE ON `<db-name>`.* TO '<db-user>'@'127.0.0.1', '<db-user>'@'localhost';
