-- Rows of this machine's environment, added to a new database after the schema and reference
-- rows: where the outside services' stand-ins listen, this program's Programs row, and one
-- company, shop and user to try the program with (the shop's trial is not started).

INSERT INTO HostOptions (ID, PhoneSupport, PhoneNew, PhoneUser, FTPPath, HTMLPath, FTPUserName, FTPPassword, Apikey, SID, Token, AIApiName, AIApiSecretKey)
VALUES (1, '+15555550100', '+15555550101', '+15555550102', 'ftp://127.0.0.1:2121/', 'ftp://127.0.0.1:2121/html/', 'crab', 'crab-ftp',
        'places-standin-key', 'ACstandin0000000000000000000000000', 'standin-token', 'standin-ai', 'standin-ai-key');

INSERT INTO EmailSetups ([Desc], EmailAddress, [Password], SendServer, Port, SSL) VALUES ('GmailObrora', 'support@obrora.example', 'smtp-standin', '127.0.0.1', 2525, 0);
INSERT INTO EmailSetups ([Desc], EmailAddress, [Password], SendServer, Port, SSL) VALUES ('Talvoto', 'developer@obrora.example', 'smtp-standin', '127.0.0.1', 2525, 0);

INSERT INTO Programs (ID, Item, AssemblyName, Description, LastNoteNumber, MinimumVersion, CurrentVersion, ReleaseNote, FileName, Folder, Amount, Active, VersionCheckDate)
VALUES (3, 'Crab', 'ProductionReport', 'Production Report', '1.5.0.0', '1.0.0.0', '1.5.0.0', 'Print All setup, web save of the shop lists and the target date calculator.',
        'ProductionReport.exe', 'crab', 99, 1, NULL);

INSERT INTO CompanyOptions (ID, IPList) VALUES (1, 'SUPPORT-DESK/Support desk');

INSERT INTO Companies (ID, CompanyName, Contact, Active, StatusID) VALUES (2, 'Try Collision Group', 'Pat Tester', 1, 3);
INSERT INTO Shops (CompanyID, ShopName, CCCLocation, Address, City, State, Zip, Contact, ContactEmail, ContactPhone, Phone1, Phone1Type, Password, StatusID, ROLength, ROHoursPCT, TechPCT, RandomNumber, Active)
VALUES (2, 'Main Street', 'Locations: Try Collision Group - Main Street', '100 Main Street', 'Springfield', 'IL', '62701', 'Pat Tester',
        'pat.tester@example.com', '2175550100', '2175550100', 1, 'shop', 3, 6, 100, 100, 4242, 1);
INSERT INTO Users (ShopID, CompanyID, FirstName, LastName, Description, Initials, UserName, Password, CellPhone, Email, Active, Agreement)
VALUES (1, 2, 'Pat', 'Tester', 'Manager', 'PT', 'pat', 'user', '2175550111', 'pat.tester@example.com', 1, 1);
