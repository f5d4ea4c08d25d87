-- drev.db, made by the build (App.vbproj) and encrypted with the password Startup passes.

-- Options' settings, read by SelfService.ReadSettings through OV; the values are Options' Reset.
CREATE TABLE appsettings (name TEXT PRIMARY KEY, value TEXT);
INSERT INTO appsettings VALUES ('DISPLAY_SCREEN', 'Y');
INSERT INTO appsettings VALUES ('EX_DEL', 'N');
INSERT INTO appsettings VALUES ('EX_WIZARD', 'Y');
INSERT INTO appsettings VALUES ('EX_COLS', 'Name|Email Address');
INSERT INTO appsettings VALUES ('EX_RESULTS', 'OK');
INSERT INTO appsettings VALUES ('PAST_DAYS', '60');
INSERT INTO appsettings VALUES ('MAX_THREADS', '19');
INSERT INTO appsettings VALUES ('CHECK_WAY', 'NOT_OK');

-- The unsupported email servers: predefined 'Y', added in Options 'N'.
CREATE TABLE badservers (servers TEXT, predefined TEXT);
INSERT INTO badservers VALUES ('yahoo.com', 'Y');
INSERT INTO badservers VALUES ('ymail.com', 'Y');
INSERT INTO badservers VALUES ('rocketmail.com', 'Y');
INSERT INTO badservers VALUES ('aol.com', 'Y');

-- The verified history, one row an address, which Result's check rules read.
CREATE TABLE history (email TEXT PRIMARY KEY, result TEXT, description TEXT, suggestion TEXT, lastcheck TEXT);
