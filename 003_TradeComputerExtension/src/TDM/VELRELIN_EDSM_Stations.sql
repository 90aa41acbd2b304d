-- Template of DB\VELRELIN_EDSM_Stations.db (TDM\VELRELIN_EDSM_Stations.tdm): the tables public_<Name> that the program reads and writes.
CREATE TABLE public_EDSM (`ID` INTEGER PRIMARY KEY, `EDSM_SystemID` INTEGER, `VELRELIN_SystemID` INTEGER, `SystemName` TEXT, `StationName` TEXT, `UR_ID` INTEGER, `DistanceLS` REAL, `X` REAL, `Y` REAL, `Z` REAL, `EDSM_StationID` INTEGER);
