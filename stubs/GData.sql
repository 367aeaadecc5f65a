-- Schema and seed of the replacement platform store (<G7Path>\Data\GData.db), run once when the store is created.

-- ==== Part 1: GBasic / GData (company, cashiers, cash desks, currencies, info lists, contract customers, price groups, tickets, print supports) ====

CREATE TABLE Company (Code TEXT PRIMARY KEY, Name TEXT, Logo BLOB);
CREATE TABLE CompanyOption (CompanyCode TEXT, OptionCode TEXT, PRIMARY KEY (CompanyCode, OptionCode));
CREATE TABLE Cashier (CompanyCode TEXT, Code TEXT, Name TEXT, Password TEXT, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE CashierRight (CompanyCode TEXT, CashierCode TEXT, RightCode TEXT, PRIMARY KEY (CompanyCode, CashierCode, RightCode));
CREATE TABLE CashDesk (CompanyCode TEXT, Code INTEGER, Label TEXT, LockKey TEXT, AllowOrder INTEGER, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE Currency (CompanyCode TEXT, Code TEXT, Label TEXT, CodeAlpha TEXT, CFormat TEXT, WithBlank INTEGER, SymbolFirst INTEGER, IsMain INTEGER, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE CurrencyRate (CompanyCode TEXT, FromCode TEXT, ToCode TEXT, Rate REAL, PRIMARY KEY (CompanyCode, FromCode, ToCode));
CREATE TABLE InfoList (CompanyCode TEXT, Code TEXT, Label TEXT, SystemType INTEGER, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE InfoListItem (CompanyCode TEXT, ListCode TEXT, Code TEXT, Label TEXT, PRIMARY KEY (CompanyCode, ListCode, Code));
CREATE TABLE ContractCustomer (CompanyCode TEXT, Code TEXT, Label TEXT, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE PriceGroup (CompanyCode TEXT, Code TEXT, Label TEXT, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE Ticket (CompanyCode TEXT, Code TEXT, Usage INTEGER, Label TEXT, PRIMARY KEY (CompanyCode, Code, Usage));
CREATE TABLE PrintSupport (CompanyCode TEXT, Code TEXT, Label TEXT, SupportType INTEGER, PrinterSource INTEGER, Valid INTEGER, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE Season (CompanyCode TEXT, Code TEXT, Label TEXT, Active INTEGER, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE DataConfig (EndDate DATETIME);

INSERT INTO Company VALUES ('SKI', 'Snow Valley Resort', X'89504E470D0A1A0A0000000D4948445200000001000000010802000000907753DE0000000C49444154789C6390F79F0F00019E010EE758C8510000000049454E44AE426082');
INSERT INTO CompanyOption VALUES ('SKI', 'SEPLoyaltyCardG7Keycard');

INSERT INTO Cashier VALUES ('SKI', 'CASH1', 'Anna Keller', 'secret');
INSERT INTO Cashier VALUES ('SKI', 'CASH2', 'Marc Brun', 'secret');
INSERT INTO CashierRight VALUES ('SKI', 'CASH1', 'SCRMCMUpdate');
INSERT INTO CashierRight VALUES ('SKI', 'CASH1', 'SCRMCMBlockCard');
INSERT INTO CashierRight VALUES ('SKI', 'CASH1', 'SCRMCMDeleteCard');
INSERT INTO CashierRight VALUES ('SKI', 'CASH1', 'SCRMCMUpdateLoyalty');
INSERT INTO CashierRight VALUES ('SKI', 'CASH1', 'SCRMConfig');
INSERT INTO CashierRight VALUES ('SKI', 'CASH1', 'SCRMOrderManagement');
INSERT INTO CashierRight VALUES ('SKI', 'CASH1', 'SCRMClientManagement');
INSERT INTO CashierRight VALUES ('SKI', 'CASH1', 'SCRMOMEditTicket');
INSERT INTO CashierRight VALUES ('SKI', 'CASH1', 'SCRMOMEncashPayment');

INSERT INTO CashDesk VALUES ('SKI', 5, 'Main entrance desk', 'DESK-05', 1);
INSERT INTO CashDesk VALUES ('SKI', 6, 'Valley station desk', 'DESK-06', 0);

INSERT INTO Currency VALUES ('SKI', 'EUR', 'Euro', 'EUR', '#,##0.00', 1, 0, 1);
INSERT INTO Currency VALUES ('SKI', 'CHF', 'Swiss franc', 'CHF', '#,##0.00', 1, 1, 0);
INSERT INTO Currency VALUES ('SKI', 'USD', 'US dollar', 'USD', '#,##0.00', 0, 1, 0);
INSERT INTO CurrencyRate VALUES ('SKI', 'EUR', 'CHF', 0.95);

INSERT INTO InfoList VALUES ('SKI', 'CLIENTTYPE', 'Client types', 1);
INSERT INTO InfoList VALUES ('SKI', 'COUNTRY', 'Countries', NULL);
INSERT INTO InfoList VALUES ('SKI', 'HEADING', 'Headings', NULL);
INSERT INTO InfoList VALUES ('SKI', 'NATIONALITY', 'Nationalities', NULL);
INSERT INTO InfoList VALUES ('SKI', 'IDENTITY', 'Identity documents', NULL);
INSERT INTO InfoList VALUES ('SKI', 'FAMILYTYPE', 'Family types', NULL);
INSERT INTO InfoList VALUES ('SKI', 'FAMILYLINK', 'Filiation bonds', NULL);
INSERT INTO InfoList VALUES ('SKI', 'CAUSE', 'Blocking reasons', NULL);
INSERT INTO InfoList VALUES ('SKI', 'ORDERSTATUS', 'Order statuses', NULL);
INSERT INTO InfoList VALUES ('SKI', 'ORDERSOURCE', 'Order sources', NULL);
INSERT INTO InfoListItem VALUES ('SKI', 'CLIENTTYPE', 'ADULT', 'Adult');
INSERT INTO InfoListItem VALUES ('SKI', 'CLIENTTYPE', 'CHILD', 'Child');
INSERT INTO InfoListItem VALUES ('SKI', 'CLIENTTYPE', 'SENIOR', 'Senior');
INSERT INTO InfoListItem VALUES ('SKI', 'COUNTRY', 'CH', 'Switzerland');
INSERT INTO InfoListItem VALUES ('SKI', 'COUNTRY', 'DE', 'Germany');
INSERT INTO InfoListItem VALUES ('SKI', 'COUNTRY', 'FR', 'France');
INSERT INTO InfoListItem VALUES ('SKI', 'HEADING', 'MR', 'Mr');
INSERT INTO InfoListItem VALUES ('SKI', 'HEADING', 'MRS', 'Mrs');
INSERT INTO InfoListItem VALUES ('SKI', 'NATIONALITY', 'CH', 'Swiss');
INSERT INTO InfoListItem VALUES ('SKI', 'NATIONALITY', 'DE', 'German');
INSERT INTO InfoListItem VALUES ('SKI', 'NATIONALITY', 'FR', 'French');
INSERT INTO InfoListItem VALUES ('SKI', 'IDENTITY', 'IDCARD', 'Identity card');
INSERT INTO InfoListItem VALUES ('SKI', 'IDENTITY', 'PASSPORT', 'Passport');
INSERT INTO InfoListItem VALUES ('SKI', 'FAMILYTYPE', 'COUPLE', 'Couple');
INSERT INTO InfoListItem VALUES ('SKI', 'FAMILYTYPE', 'FAMILY', 'Family');
INSERT INTO InfoListItem VALUES ('SKI', 'FAMILYLINK', 'CHILD', 'Child');
INSERT INTO InfoListItem VALUES ('SKI', 'FAMILYLINK', 'PARENT', 'Parent');
INSERT INTO InfoListItem VALUES ('SKI', 'FAMILYLINK', 'SPOUSE', 'Spouse');
INSERT INTO InfoListItem VALUES ('SKI', 'CAUSE', 'DAMAGED', 'Damaged');
INSERT INTO InfoListItem VALUES ('SKI', 'CAUSE', 'LOST', 'Lost');
INSERT INTO InfoListItem VALUES ('SKI', 'CAUSE', 'STOLEN', 'Stolen');
INSERT INTO InfoListItem VALUES ('SKI', 'ORDERSTATUS', 'ARCHIVED', 'Archived');
INSERT INTO InfoListItem VALUES ('SKI', 'ORDERSTATUS', 'CLOSED', 'Closed');
INSERT INTO InfoListItem VALUES ('SKI', 'ORDERSTATUS', 'PENDING', 'Pending');
INSERT INTO InfoListItem VALUES ('SKI', 'ORDERSOURCE', 'DESK', 'Cash desk');
INSERT INTO InfoListItem VALUES ('SKI', 'ORDERSOURCE', 'PHONE', 'Telephone');
INSERT INTO InfoListItem VALUES ('SKI', 'ORDERSOURCE', 'WEB', 'Web shop');

INSERT INTO ContractCustomer VALUES ('SKI', 'ALPINA', 'Hotel Alpina');
INSERT INTO ContractCustomer VALUES ('SKI', 'SKISCHOOL', 'Snow Valley Ski School');

INSERT INTO PriceGroup VALUES ('SKI', 'ADULT', 'Adult');
INSERT INTO PriceGroup VALUES ('SKI', 'CHILD', 'Child');

INSERT INTO Ticket VALUES ('SKI', 'DAY1', 0, 'Day pass');
INSERT INTO Ticket VALUES ('SKI', 'DAY1', 1, 'Day pass (pedestrian)');
INSERT INTO Ticket VALUES ('SKI', 'DAY6', 0, '6-day pass');
INSERT INTO Ticket VALUES ('SKI', 'SEASON', 0, 'Season pass');

INSERT INTO PrintSupport VALUES ('SKI', 'BADGE', 'Plastic badge', 1, 0, 1);
INSERT INTO PrintSupport VALUES ('SKI', 'KEYCARD', 'Keycard', 1, 1, 1);

INSERT INTO Season VALUES ('SKI', 'W2425', 'Winter 2024/2025', 0);
INSERT INTO Season VALUES ('SKI', 'W2526', 'Winter 2025/2026', 1);

INSERT INTO DataConfig VALUES ('2026-04-30 00:00:00');

-- ==== Part 2: GGCLient / GCard / GBCard / GGCardSystem / GSDControl (clients, families, badges, miles, sales, orders, card systems, access control) ====

CREATE TABLE Counter (Name TEXT PRIMARY KEY, Value INTEGER);
CREATE TABLE ClientConfig (CompanyCode TEXT PRIMARY KEY, WarnIfNotValid INTEGER,
  ClientType_CompanyCode TEXT, ClientTypeList TEXT, ILCause_CompanyCode TEXT, InfoListCause TEXT,
  ILCountry_CompanyCode TEXT, InfoListCountry TEXT, ILIdentity_CompanyCode TEXT, InfoListIdentity TEXT,
  FamilyType_CompanyCode TEXT, FamilyTypeList TEXT, FamilyLink_CompanyCode TEXT, FamilyLinkList TEXT,
  ILHeading_CompanyCode TEXT, InfoListHeading TEXT, ILNationality_CompanyCode TEXT, InfoListNationality TEXT,
  OStatus_CompanyCode TEXT, OrderStatusList TEXT, OSource_CompanyCode TEXT, OrderSourceList TEXT);
CREATE TABLE MandatoryField (CompanyCode TEXT, Field TEXT, PRIMARY KEY (CompanyCode, Field));
CREATE TABLE Client (CompanyCode TEXT, Code TEXT, Name TEXT, SurName TEXT, Address1 TEXT, Address2 TEXT, Address3 TEXT,
  Address4 TEXT, PostCode TEXT, Town TEXT, CExternalRef TEXT, Comment TEXT, Mail TEXT, FaxNumber TEXT, MobilNumber TEXT,
  TelephonNumber TEXT, Sex TEXT, IdentityNum TEXT, Identity_ListCode TEXT, ClientType TEXT, Country_ListCode TEXT,
  Heading_ListCode TEXT, Nationality_ListCode TEXT, ContractCustomer_Code TEXT, ContractCustomer_CompanyCode TEXT,
  NPAI INTEGER, Mailing INTEGER, CommercialMailing INTEGER, ThirdPartMailing INTEGER, BirthDate DATETIME, CardQuantity INTEGER,
  CountryLabel TEXT, ClientTypeLabel TEXT, ContractCustomerLabel TEXT, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE Family (CompanyCode TEXT, Code TEXT, Label TEXT, FamilyType_ListCode TEXT, Mailing INTEGER, FExternalRef TEXT,
  PRIMARY KEY (CompanyCode, Code));
CREATE TABLE Member (CompanyCode TEXT, Client_Code TEXT, Family_Code TEXT, FamilyChef INTEGER, FamilyLink_ListCode TEXT,
  PRIMARY KEY (CompanyCode, Client_Code));
CREATE TABLE BadgeHisto (CompanyCode TEXT, NumBadge TEXT, Client_Code TEXT, CardSystemCode INTEGER, CardType INTEGER,
  ContractCode TEXT, MilesOwner_CompanyCode TEXT, MilesOwner_Code TEXT, Cause_ListCode TEXT, CauseDate DATETIME,
  CreationDate DATETIME, DeliveryDate DATETIME, EndValidityDate DATETIME, Favourite INTEGER, Valid INTEGER, UnpaidCard INTEGER,
  PRIMARY KEY (CompanyCode, NumBadge));
CREATE TABLE MileHisto (Id INTEGER PRIMARY KEY AUTOINCREMENT, CompanyCode TEXT, ClientCode TEXT, OperationType INTEGER,
  Quantity INTEGER, Label TEXT, OperationDate DATETIME, CashDeskCode TEXT, CashDeskCompanyCode TEXT, UserCode TEXT,
  UserCompanyCode TEXT);
CREATE TABLE SaleOperation (Id INTEGER PRIMARY KEY AUTOINCREMENT, CompanyCode TEXT, ClientCode TEXT, PriceGroupCompanyCode TEXT,
  PriceGroupCode TEXT, AccountingDate DATETIME, OperationDate DATETIME, TicketCode TEXT, TicketUsage INTEGER, TicketLabel TEXT,
  TicketQuantity INTEGER, TicketPrice REAL, RateTax REAL, TaxAmount REAL, Amount REAL);
CREATE TABLE ClientOrder (CompanyCode TEXT, Code TEXT, ClientCode TEXT, Type INTEGER, Status TEXT, OrderDate DATETIME,
  Amount REAL, Printed INTEGER, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE CardSystem (CompanyCode TEXT, Code INTEGER, Label TEXT, ViewSupportCode TEXT, DefaultCardType INTEGER,
  DefaultEndValidity DATETIME, PRIMARY KEY (CompanyCode, Code));
CREATE TABLE CardSystemCardType (CompanyCode TEXT, CardSystemCode INTEGER, CardType INTEGER, Label TEXT, DefaultContractCode TEXT,
  PRIMARY KEY (CompanyCode, CardSystemCode, CardType));
CREATE TABLE ManagementModel (Code TEXT, Label TEXT, CompanyCode TEXT, CardType INTEGER, InitialAmount INTEGER,
  PRIMARY KEY (CompanyCode, CardType, Code));
CREATE TABLE AccessPermission (Id TEXT PRIMARY KEY, CompanyCode TEXT, CardSerialNumber TEXT, AccessControlPermId TEXT,
  TicketCompanyCode TEXT, TicketCode TEXT, TicketUsage INTEGER);
CREATE TABLE Ride (Id INTEGER PRIMARY KEY AUTOINCREMENT, CardSerialNumber TEXT, PermissionId TEXT, RideDate DATETIME, Location TEXT,
  Operation TEXT, DebitCredit TEXT, Remaining TEXT, ErrorStatus TEXT);
CREATE TABLE DataCarrier (CompanyCode TEXT, SerialNumber TEXT, Blocked INTEGER, BlockFrom DATETIME, BlockTo DATETIME, Reason TEXT,
  PRIMARY KEY (CompanyCode, SerialNumber));

INSERT INTO Counter VALUES ('LastClientCode', 4);
INSERT INTO Counter VALUES ('CardNumber', 10000004);

INSERT INTO ClientConfig VALUES ('SKI', 1, 'SKI', 'CLIENTTYPE', 'SKI', 'CAUSE', 'SKI', 'COUNTRY', 'SKI', 'IDENTITY',
  'SKI', 'FAMILYTYPE', 'SKI', 'FAMILYLINK', 'SKI', 'HEADING', 'SKI', 'NATIONALITY', 'SKI', 'ORDERSTATUS', 'SKI', 'ORDERSOURCE');
INSERT INTO MandatoryField VALUES ('SKI', 'Name');

-- Clients: Paul (head of family FAM001, owns the miles account), Julie (member, miles card linked to Paul's),
-- Anne (one blocked card and one valid card), Luc (no card, no family).
INSERT INTO Client VALUES ('SKI', '050000001', 'Martin', 'Paul', '12 Chemin des Sapins', '', '', '', '1936', 'Verbier', 'EXT-1001', 'Season regular',
  'paul.martin@example.com', '', '+41 79 555 01 01', '+41 27 555 01 01', 'Male', 'X1234567', 'PASSPORT', 'ADULT', 'CH', 'MR', 'CH', 'ALPINA', 'SKI',
  0, 1, 1, 0, '1975-03-14 00:00:00', 2, 'Switzerland', 'Adult', 'Hotel Alpina');
INSERT INTO Client VALUES ('SKI', '050000002', 'Martin', 'Julie', '12 Chemin des Sapins', '', '', '', '1936', 'Verbier', 'EXT-1002', '',
  'julie.martin@example.com', '', '+41 79 555 01 02', '', 'Female', '', '', 'ADULT', 'CH', 'MRS', 'CH', '', '',
  0, 1, 0, 0, '1978-07-02 00:00:00', 1, 'Switzerland', 'Adult', '');
INSERT INTO Client VALUES ('SKI', '050000003', 'Durand', 'Anne', '4 Rue du Lac', '', '', '', '74000', 'Annecy', 'EXT-1003', 'Lost her first card',
  'anne.durand@example.com', '', '+33 6 55 50 01 03', '', 'Female', 'ID998877', 'IDCARD', 'ADULT', 'FR', 'MRS', 'FR', '', '',
  0, 0, 0, 0, '1990-11-23 00:00:00', 2, 'France', 'Adult', '');
INSERT INTO Client VALUES ('SKI', '050000004', 'Bernard', 'Luc', 'Hauptstrasse 8', '', '', '', '79098', 'Freiburg', '', '',
  '', '', '', '', 'Male', '', '', 'CHILD', 'DE', 'MR', 'DE', 'SKISCHOOL', 'SKI',
  1, 0, 0, 0, NULL, 1, 'Germany', 'Child', 'Snow Valley Ski School');

INSERT INTO Family VALUES ('SKI', 'FAM001', 'Martin family', 'FAMILY', 1, 'EXT-FAM-001');
INSERT INTO Member VALUES ('SKI', '050000001', 'FAM001', 1, 'PARENT');
INSERT INTO Member VALUES ('SKI', '050000002', 'FAM001', 0, 'SPOUSE');

-- Card system LoyaltyKeycard (1): card types HighwayCardRoadToll (1, the miles card) and Token (2).
INSERT INTO CardSystem VALUES ('SKI', 1, 'Loyalty keycard', 'KEYCARD', 1, '2027-04-30 00:00:00');
INSERT INTO CardSystemCardType VALUES ('SKI', 1, 1, 'Miles card', 'MILES');
INSERT INTO CardSystemCardType VALUES ('SKI', 1, 2, 'Token', '');
INSERT INTO ManagementModel VALUES ('MILES', 'Miles account', 'SKI', 1, 500);
INSERT INTO ManagementModel VALUES ('MILES0', 'Miles account without welcome credit', 'SKI', 1, 0);

-- Badges: 10000001 miles card owner (Paul), 10000002 linked to Paul's account (Julie), 10000003 blocked (Anne, lost),
-- 10000004 Anne's replacement card.
INSERT INTO BadgeHisto VALUES ('SKI', '10000001', '050000001', 1, 1, 'MILES', '', '', '', NULL,
  '2025-11-20 10:15:00', '2025-11-20 00:00:00', '2027-04-30 00:00:00', 1, 1, 0);
INSERT INTO BadgeHisto VALUES ('SKI', '10000002', '050000002', 1, 1, 'MILES', 'SKI', '050000001', '', NULL,
  '2025-11-20 10:20:00', '2025-11-20 00:00:00', '2027-04-30 00:00:00', 1, 1, 0);
INSERT INTO BadgeHisto VALUES ('SKI', '10000003', '050000003', 1, 0, '', '', '', 'LOST', '2026-01-15 14:30:00',
  '2025-12-01 09:30:00', '2025-12-01 00:00:00', '2027-04-30 00:00:00', 0, 0, 0);
INSERT INTO BadgeHisto VALUES ('SKI', '10000004', '050000003', 1, 0, '', '', '', '', NULL,
  '2026-01-16 09:00:00', '2026-01-16 00:00:00', '2027-04-30 00:00:00', 1, 1, 1);

INSERT INTO MileHisto (CompanyCode, ClientCode, OperationType, Quantity, Label, OperationDate, CashDeskCode, CashDeskCompanyCode, UserCode, UserCompanyCode)
  VALUES ('SKI', '050000001', 0, 500, 'Initial miles credit', '2025-11-20 10:15:00', '5', 'SKI', 'CASH1', 'SKI');
INSERT INTO MileHisto (CompanyCode, ClientCode, OperationType, Quantity, Label, OperationDate, CashDeskCode, CashDeskCompanyCode, UserCode, UserCompanyCode)
  VALUES ('SKI', '050000001', 0, 120, 'Ski day bonus', '2026-01-05 16:00:00', '5', 'SKI', 'CASH1', 'SKI');
INSERT INTO MileHisto (CompanyCode, ClientCode, OperationType, Quantity, Label, OperationDate, CashDeskCode, CashDeskCompanyCode, UserCode, UserCompanyCode)
  VALUES ('SKI', '050000001', 1, -200, 'Reward: free day pass', '2026-02-10 09:30:00', '5', 'SKI', 'CASH2', 'SKI');

INSERT INTO SaleOperation (CompanyCode, ClientCode, PriceGroupCompanyCode, PriceGroupCode, AccountingDate, OperationDate, TicketCode, TicketUsage,
  TicketLabel, TicketQuantity, TicketPrice, RateTax, TaxAmount, Amount)
  VALUES ('SKI', '050000001', 'SKI', 'ADULT', '2025-12-20 00:00:00', '2025-12-20 08:45:00', 'DAY6', 0, '6-day pass', 1, 290.0, 7.7, 20.73, 290.0);
INSERT INTO SaleOperation (CompanyCode, ClientCode, PriceGroupCompanyCode, PriceGroupCode, AccountingDate, OperationDate, TicketCode, TicketUsage,
  TicketLabel, TicketQuantity, TicketPrice, RateTax, TaxAmount, Amount)
  VALUES ('SKI', '050000001', 'SKI', 'ADULT', '2026-01-05 00:00:00', '2026-01-05 08:30:00', 'DAY1', 0, 'Day pass', 2, 62.0, 7.7, 8.87, 124.0);
INSERT INTO SaleOperation (CompanyCode, ClientCode, PriceGroupCompanyCode, PriceGroupCode, AccountingDate, OperationDate, TicketCode, TicketUsage,
  TicketLabel, TicketQuantity, TicketPrice, RateTax, TaxAmount, Amount)
  VALUES ('SKI', '050000003', 'SKI', 'CHILD', '2026-01-20 00:00:00', '2026-01-20 09:15:00', 'DAY1', 1, 'Day pass (pedestrian)', 1, 35.0, 7.7, 2.50, 35.0);

-- Orders (Type 0) and payments (Type 1) of Paul, printed and not: orders 120 + 30, payments 100 + 20.
INSERT INTO ClientOrder VALUES ('SKI', 'ORD-0001', '050000001', 0, 'CLOSED', '2025-12-18 16:00:00', 120.0, 1);
INSERT INTO ClientOrder VALUES ('SKI', 'PAY-0001', '050000001', 1, 'CLOSED', '2025-12-18 16:05:00', 100.0, 1);
INSERT INTO ClientOrder VALUES ('SKI', 'ORD-0002', '050000001', 0, 'PENDING', '2026-02-01 11:00:00', 30.0, 0);
INSERT INTO ClientOrder VALUES ('SKI', 'PAY-0002', '050000001', 1, 'PENDING', '2026-02-01 11:10:00', 20.0, 0);

-- Access control: two permissions of badge 10000001 and their rides; badge 10000003 is blocked there.
INSERT INTO AccessPermission VALUES ('P-10000001-1', 'SKI', '10000001', 'ACP-5001', 'SKI', 'DAY6', 0);
INSERT INTO AccessPermission VALUES ('P-10000001-2', 'SKI', '10000001', 'ACP-5002', 'SKI', 'DAY1', 0);
INSERT INTO Ride (CardSerialNumber, PermissionId, RideDate, Location, Operation, DebitCredit, Remaining, ErrorStatus)
  VALUES ('10000001', 'P-10000001-1', '2025-12-21 09:05:00', 'Valley station gondola', 'Entry', '-1', '5', '');
INSERT INTO Ride (CardSerialNumber, PermissionId, RideDate, Location, Operation, DebitCredit, Remaining, ErrorStatus)
  VALUES ('10000001', 'P-10000001-1', '2025-12-21 11:40:00', 'Summit chairlift', 'Entry', '-1', '5', '');
INSERT INTO Ride (CardSerialNumber, PermissionId, RideDate, Location, Operation, DebitCredit, Remaining, ErrorStatus)
  VALUES ('10000001', 'P-10000001-1', '2025-12-22 09:10:00', 'Valley station gondola', 'Entry', '-1', '4', '');
INSERT INTO Ride (CardSerialNumber, PermissionId, RideDate, Location, Operation, DebitCredit, Remaining, ErrorStatus)
  VALUES ('10000001', 'P-10000001-2', '2026-01-05 10:00:00', 'Summit chairlift', 'Entry', '-1', '1', '');
INSERT INTO Ride (CardSerialNumber, PermissionId, RideDate, Location, Operation, DebitCredit, Remaining, ErrorStatus)
  VALUES ('10000001', 'P-10000001-2', '2026-01-06 09:30:00', 'Summit chairlift', 'Refused', '0', '0', 'Ticket used up');
INSERT INTO DataCarrier VALUES ('SKI', '10000003', 1, '2026-01-15 14:30:00', '2027-04-30 00:00:00', 'Lost');
