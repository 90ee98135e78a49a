-- Stand-in for the vendor's update server (MySQL): the database, user and table that Help > Check
-- for New Version reads (the UpdateServer setting in App.config names them). Loaded by
-- stubs/standins.sh into Debian's mariadb-server; loading it again keeps a changed row.
CREATE DATABASE IF NOT EXISTS rankupdate;
CREATE USER IF NOT EXISTS 'rankupdate'@'localhost' IDENTIFIED BY 'rankupdate';
CREATE USER IF NOT EXISTS 'rankupdate'@'127.0.0.1' IDENTIFIED BY 'rankupdate';
GRANT SELECT ON rankupdate.* TO 'rankupdate'@'localhost';
GRANT SELECT ON rankupdate.* TO 'rankupdate'@'127.0.0.1';
CREATE TABLE IF NOT EXISTS rankupdate.version (ver VARCHAR(20) NOT NULL);
INSERT INTO rankupdate.version (ver) SELECT '1.1' FROM DUAL WHERE NOT EXISTS (SELECT * FROM rankupdate.version);
