-- Template of DB\VELRELIN_Bookmarks.db (TDM\VELRELIN_Bookmarks.tdm): the tables public_<Name> that the program reads and writes.
CREATE TABLE public_Bookmarks (`ID` INTEGER PRIMARY KEY, `Name` TEXT, `Type` INTEGER, `StarName` TEXT, `LocationName` TEXT, `Fav` INTEGER);
