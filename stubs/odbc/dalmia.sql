CREATE TABLE Dealer (DealerCode TEXT, GroupName TEXT, Dname TEXT);
