CREATE TABLE IF NOT EXISTS baselist (bl_section VARCHAR(50) NOT NULL, bl_key VARCHAR(100) NOT NULL, bl_value VARCHAR(255) NOT NULL DEFAULT '', PRIMARY KEY (bl_section, bl_key));
