-- Schema of the customers database; run as MariaDB's root: mariadb < src/Clientes.sql
-- MySql.Data 6.9.5 can't read NULL collation ids, which MariaDB 10.11 sends without this.
SET GLOBAL old_mode = CONCAT_WS(',', @@global.old_mode, 'NO_NULL_COLLATION_IDS');
CREATE DATABASE IF NOT EXISTS clientesdb CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'gerenciando'@'localhost' IDENTIFIED BY 'gerenciando';
GRANT ALL ON clientesdb.* TO 'gerenciando'@'localhost';
CREATE TABLE IF NOT EXISTS clientesdb.Clientes (
    Id INT AUTO_INCREMENT PRIMARY KEY,
    nome LONGTEXT,
    email LONGTEXT
);
