CREATE TABLE IF NOT EXISTS tbjbd47 (medc_cd VARCHAR(20) NOT NULL DEFAULT '', adpt_fr_dt CHAR(8) NOT NULL DEFAULT '', adpt_to_dt CHAR(8) NOT NULL DEFAULT '', PRIMARY KEY (medc_cd, adpt_fr_dt));
