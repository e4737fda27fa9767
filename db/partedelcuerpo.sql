-- The body parts' database, its user and table, with the top parts; host/start runs it as MariaDB's root and it creates only what is missing.
CREATE DATABASE IF NOT EXISTS clinica;
CREATE USER IF NOT EXISTS 'clinica'@'localhost' IDENTIFIED BY 'clinica';
GRANT SELECT, INSERT, UPDATE, DELETE ON clinica.* TO 'clinica'@'localhost';
USE clinica;
CREATE TABLE IF NOT EXISTS partedelcuerpo (
  idpartedelcuerpo INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(100) NOT NULL,
  masculino TINYINT NOT NULL,
  femenino TINYINT NOT NULL,
  idpartesuperior INT NULL,
  FOREIGN KEY (idpartesuperior) REFERENCES partedelcuerpo (idpartedelcuerpo)
);
INSERT IGNORE INTO partedelcuerpo (idpartedelcuerpo, nombre, masculino, femenino)
VALUES (1, 'CABEZA', 1, 1), (2, 'TRONCO', 1, 1), (3, 'EXTREMIDADES', 1, 1);
