-- The README's setup step (run from the checkout's top folder as MariaDB's root: sudo mariadb < setup.sql):
-- databases, the program's database user, the first program user with all rights, and the clinic setup rows.
CREATE DATABASE IF NOT EXISTS cs2002 CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS cs2002log CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'briro'@'localhost' IDENTIFIED BY 'briro';
CREATE USER IF NOT EXISTS 'briro'@'127.0.0.1' IDENTIFIED BY 'briro';
GRANT ALL PRIVILEGES ON *.* TO 'briro'@'localhost' WITH GRANT OPTION;
GRANT ALL PRIVILEGES ON *.* TO 'briro'@'127.0.0.1' WITH GRANT OPTION;
USE cs2002;
source src/Schema/usr.sql
source src/Schema/usrauth.sql
source src/Schema/setup.sql
source src/Schema/baselist.sql
INSERT IGNORE INTO usr (us_id, us_name, us_admin) VALUES ('admin', '관리자', 'Y');
INSERT IGNORE INTO setup (st_saup, st_code, st_value) VALUES ('00', 'HanbangYn', 'False'), ('00', 'JaboPer', '100'), ('00', 'IlbanPer', '100'), ('01', 'Yoyangno', '12345678'), ('01', 'SangHo', '브리로의원');
USE cs2002log;
source src/Schema/loginlog.sql
