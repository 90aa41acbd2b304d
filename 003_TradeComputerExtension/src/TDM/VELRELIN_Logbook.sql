-- Template of DB\VELRELIN_Logbook.db (TDM\VELRELIN_Logbook.tdm): the tables public_<Name> that the program reads and writes.
CREATE TABLE public_Log (`ID` INTEGER PRIMARY KEY, `Date` INTEGER, `Time` TEXT, `StarName` TEXT, `Location` TEXT, `JumpDistance` REAL, `Note` TEXT);
