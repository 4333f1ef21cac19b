CREATE TABLE Settings (MainViewStyle TEXT, IconSize INTEGER, FontSize TEXT, Bold BIT, DeviceTimeout TEXT, ScanInterval TEXT,
    SoundAlert BIT, EmailAlert BIT, EmailAddress TEXT, SMTPServer TEXT, Sound TEXT);
INSERT INTO Settings VALUES ('Large Icon', 64, '9.75', 1, '1000', '30', 0, 0, '', '', '');
CREATE TABLE ComCat (DisplayName TEXT, Cat TEXT, RefName TEXT, ImageIndex INTEGER);
CREATE TABLE Componets (ID INTEGER PRIMARY KEY AUTOINCREMENT, ComName TEXT, ComIP TEXT, ComCat TEXT);
