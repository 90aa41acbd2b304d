-- Template of DB\VELRELIN_Factions.db (TDM\VELRELIN_Factions.tdm): the tables public_<Name> that the program reads and writes.
CREATE TABLE public_Factions (`FactionName` TEXT, `StarID` INTEGER, `StarName` TEXT, `FactionState` TEXT, `Government` TEXT, `Influence` REAL, `Allegiance` TEXT, `LastDate` INTEGER, `LastTime` TEXT, `Progress` INTEGER);
CREATE TABLE public_FactionsHistory (`FactionName` TEXT, `StarID` INTEGER, `StarName` TEXT, `Influence` REAL, `LastDate` INTEGER);
