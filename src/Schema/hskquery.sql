CREATE TABLE IF NOT EXISTS hskquery (sk_code VARCHAR(20) NOT NULL DEFAULT '', sk_jinchal VARCHAR(20) NOT NULL DEFAULT '', PRIMARY KEY (sk_code, sk_jinchal));
