-- Template of DB\VELRELIN_History.db (TDM\VELRELIN_History.tdm): the tables public_<Name> that the program reads and writes.
CREATE TABLE public_Bounty (`ID` INTEGER PRIMARY KEY, `Faction` TEXT, `Victim` TEXT, `Target` TEXT, `Reward` INTEGER, `StarID` INTEGER);
CREATE TABLE public_History_Bounty (`ID` INTEGER PRIMARY KEY, `Faction` TEXT, `Victim` TEXT, `Target` TEXT, `Reward` INTEGER, `StarID` INTEGER, `Redeem` TEXT);
CREATE TABLE public_History_Cash (`ID` INTEGER PRIMARY KEY, `Cash` INTEGER, `Bounty` INTEGER, `Mission` INTEGER, `Exploration` INTEGER, `Trade` INTEGER, `Combat` INTEGER, `Smuggling` INTEGER, `Powerplay` INTEGER, `Shipyard` INTEGER, `Module` INTEGER, `Restock` INTEGER, `Repair` INTEGER, `Refuel` INTEGER, `Fine` INTEGER, `Loan` INTEGER, `Crew` INTEGER, `Donation` INTEGER, `Gear` INTEGER, `Travel` INTEGER);
CREATE TABLE public_History_Commodity (`GoodID` INTEGER, `Average` INTEGER);
