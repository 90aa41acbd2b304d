-- Template of DB\Trade.db (TDM\Trade.tdm): the tables public_<Name> that the program reads and writes.
CREATE TABLE public_RouteData (`ID` INTEGER PRIMARY KEY, `StationID` INTEGER, `StarID` INTEGER, `Distance` REAL, `SGoodID` INTEGER, `SPrice` INTEGER, `BGoodID` INTEGER, `BPrice` INTEGER, `Balance` INTEGER, `Profit` INTEGER);
