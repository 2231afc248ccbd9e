CREATE TABLE IF NOT EXISTS database_intrfc_work_tbl (work_seq BIGINT NOT NULL AUTO_INCREMENT, work_data TEXT, PRIMARY KEY (work_seq));
