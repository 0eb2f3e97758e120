-- AlvaVia start data: the company, the first administrator (user admin, password secret) and the permission names the program checks.

INSERT INTO Company (Name, Address1, Address2, City, State, Zip, Phone, Fax, Email, Website, MinAppVersion)
VALUES ('AlvaVia', '1 Main Street', '', 'Springfield', 'IL', '62701', '555-0100', '555-0101', 'office@alvavia.local', 'www.alvavia.local', 1);

-- Password holds passwordEncrypt('secret', MDI.EncryptionKey).
INSERT INTO Users (UserName, Password, FirstName, MiddleName, LastName, Address1, Address2, City, State, Zip, Email, InActive, UserType, EnteredDate, EnteredBy, EditedDate, EditedBy)
VALUES ('admin', 'c9FMeXwpHxM6DzWEaB76tw==', 'System', '', 'Administrator', '1 Main Street', '', 'Springfield', 'IL', '62701', 'admin@alvavia.local', 0, 'Admin', GETDATE(), 'setup', GETDATE(), 'setup');

INSERT INTO Permission (Name) VALUES ('Schedule Navigator');
INSERT INTO Permission (Name) VALUES ('Schedule Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Schedule View');
INSERT INTO Permission (Name) VALUES ('Part Navigator');
INSERT INTO Permission (Name) VALUES ('Company Settings');
INSERT INTO Permission (Name) VALUES ('Workstation Settings');
INSERT INTO Permission (Name) VALUES ('User Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Raw Material Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Vendor Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Operation Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Component Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Component Type Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Assembly Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Master Kit Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Master Kit Type Entry/Edit');
INSERT INTO Permission (Name) VALUES ('UOM Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Location Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Date Block Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Schedule Day Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Schedule Line Entry/Edit');
INSERT INTO Permission (Name) VALUES ('Cost Roll Up');
INSERT INTO Permission (Name) VALUES ('Reporting - Operation Listing');
INSERT INTO Permission (Name) VALUES ('Reporting - Component Listing');
INSERT INTO Permission (Name) VALUES ('Reporting - Master Kit Listing');
INSERT INTO Permission (Name) VALUES ('Reporting - Raw Material Listing');
INSERT INTO Permission (Name) VALUES ('Reporting - Vendor Listing');
INSERT INTO Permission (Name) VALUES ('Reporting - BOM');
INSERT INTO Permission (Name) VALUES ('Component Type Delete');
INSERT INTO Permission (Name) VALUES ('Kit Type Delete');
INSERT INTO Permission (Name) VALUES ('Assembly Delete');
INSERT INTO Permission (Name) VALUES ('Raw Material Delete');
INSERT INTO Permission (Name) VALUES ('Date Block Delete');
INSERT INTO Permission (Name) VALUES ('Schedule Day Delete');
INSERT INTO Permission (Name) VALUES ('Schedule Line Delete');
INSERT INTO Permission (Name) VALUES ('Vendor Delete');
INSERT INTO Permission (Name) VALUES ('Operation Delete');
INSERT INTO Permission (Name) VALUES ('Component Delete');
INSERT INTO Permission (Name) VALUES ('UOM Delete');
INSERT INTO Permission (Name) VALUES ('Location Delete');
INSERT INTO Permission (Name) VALUES ('Master Kit Delete');
