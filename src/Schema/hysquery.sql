CREATE TABLE IF NOT EXISTS hysquery (ys_code VARCHAR(20) NOT NULL DEFAULT '', ys_jinchal VARCHAR(20) NOT NULL DEFAULT '', PRIMARY KEY (ys_code, ys_jinchal));
