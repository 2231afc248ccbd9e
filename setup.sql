-- The README's setup step (run from the checkout's top folder as MariaDB's root: sudo mariadb < setup.sql):
-- databases, the program's database user, every table of cs2002 and cs2002log (src/Schema: the per-month visit tables
-- jr/cjr/js/cj/cp and jyreduce are left to the code), the first program user with all rights, the clinic setup rows,
-- and the price server's stand-in: database test (where the automatic update connects) and suga with its price table
-- yakga, empty until prices are put there.
CREATE DATABASE IF NOT EXISTS cs2002 CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS cs2002log CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'briro'@'localhost' IDENTIFIED BY 'briro';
CREATE USER IF NOT EXISTS 'briro'@'127.0.0.1' IDENTIFIED BY 'briro';
GRANT ALL PRIVILEGES ON *.* TO 'briro'@'localhost' WITH GRANT OPTION;
GRANT ALL PRIVILEGES ON *.* TO 'briro'@'127.0.0.1' WITH GRANT OPTION;
USE cs2002;
source src/Schema/baselist.sql
source src/Schema/bh.sql
source src/Schema/bo.sql
source src/Schema/br.sql
source src/Schema/bs.sql
source src/Schema/bsbase.sql
source src/Schema/cc.sql
source src/Schema/doctor.sql
source src/Schema/dp.sql
source src/Schema/dr.sql
source src/Schema/drugin.sql
source src/Schema/druginlist.sql
source src/Schema/ed.sql
source src/Schema/employee.sql
source src/Schema/foodstaff.sql
source src/Schema/gm.sql
source src/Schema/groupbase.sql
source src/Schema/hbr.sql
source src/Schema/hhy.sql
source src/Schema/hjk.sql
source src/Schema/hjklog.sql
source src/Schema/hkcd.sql
source src/Schema/hkt.sql
source src/Schema/hmc.sql
source src/Schema/hmcc.sql
source src/Schema/hmce.sql
source src/Schema/hmedinfo.sql
source src/Schema/hmedinfoimage.sql
source src/Schema/hsk.sql
source src/Schema/hskquery.sql
source src/Schema/hyakga.sql
source src/Schema/hyakjae.sql
source src/Schema/hyh.sql
source src/Schema/hyj.sql
source src/Schema/hys.sql
source src/Schema/hysk.sql
source src/Schema/hyslog.sql
source src/Schema/hysquery.sql
source src/Schema/icd.sql
source src/Schema/ich.sql
source src/Schema/ipwon.sql
source src/Schema/jaeryo.sql
source src/Schema/jcbasictime.sql
source src/Schema/jh.sql
source src/Schema/jin.sql
source src/Schema/jinryoclose.sql
source src/Schema/jk.sql
source src/Schema/jklog.sql
source src/Schema/jumdanga.sql
source src/Schema/kcd.sql
source src/Schema/kholidays.sql
source src/Schema/kt.sql
source src/Schema/labbase.sql
source src/Schema/labsite.sql
source src/Schema/mc.sql
source src/Schema/mcc.sql
source src/Schema/mce.sql
source src/Schema/medilist.sql
source src/Schema/medinfo.sql
source src/Schema/medinfoimage.sql
source src/Schema/member.sql
source src/Schema/post.sql
source src/Schema/sdr.sql
source src/Schema/setup.sql
source src/Schema/sitelist.sql
source src/Schema/sk.sql
source src/Schema/sknames.sql
source src/Schema/skquery.sql
source src/Schema/so.sql
source src/Schema/suga.sql
source src/Schema/sugaclassbases.sql
source src/Schema/sung.sql
source src/Schema/tbjbd43.sql
source src/Schema/tbjbd44.sql
source src/Schema/tbjbd46.sql
source src/Schema/tbjbd47.sql
source src/Schema/tbjbd48.sql
source src/Schema/tbjbd52.sql
source src/Schema/tr.sql
source src/Schema/usr.sql
source src/Schema/usrauth.sql
source src/Schema/wj.sql
source src/Schema/yakga.sql
source src/Schema/yj.sql
source src/Schema/ys.sql
source src/Schema/ysch.sql
source src/Schema/ysformula.sql
source src/Schema/yslog.sql
source src/Schema/ysquery.sql
source src/Schema/ysrep.sql
INSERT IGNORE INTO usr (us_id, us_name, us_admin) VALUES ('admin', '관리자', 'Y');
INSERT IGNORE INTO setup (st_saup, st_code, st_value) VALUES ('00', 'HanbangYn', 'False'), ('00', 'JaboPer', '100'), ('00', 'IlbanPer', '100'), ('01', 'Yoyangno', '12345678'), ('01', 'SangHo', '브리로의원'),
    ('01', '001', '12345678'), ('01', '005', '브리로의원');
USE cs2002log;
source src/Schema/doctorlog.sql
source src/Schema/foodstafflog.sql
source src/Schema/hkcdlog.sql
source src/Schema/hmedinfolog.sql
source src/Schema/kcdlog.sql
source src/Schema/loginlog.sql
source src/Schema/medinfolog.sql
source src/Schema/ysformulalog.sql
CREATE DATABASE IF NOT EXISTS test CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS suga CHARACTER SET utf8mb4;
USE suga;
source src/Schema/yakga.sql
