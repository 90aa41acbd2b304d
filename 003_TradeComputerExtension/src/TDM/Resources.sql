-- Template of DB\Resources.db (TDM\Resources.tdm): the tables public_<Name> that the program reads and writes.
CREATE TABLE public_Goods (`ID` INTEGER PRIMARY KEY, `Tradegood` TEXT, `Category` INTEGER, `AvgPrice` INTEGER, `ED_ID` INTEGER);
INSERT INTO public_Goods VALUES (1, 'HYDROGEN FUEL', 1, 110, 128049202);
INSERT INTO public_Goods VALUES (2, 'WATER', 1, 300, 128049166);
INSERT INTO public_Goods VALUES (3, 'TEA', 4, 1600, 128049188);
INSERT INTO public_Goods VALUES (4, 'COFFEE', 4, 1400, 128049189);
INSERT INTO public_Goods VALUES (5, 'GOLD', 8, 47000, 128049154);
INSERT INTO public_Goods VALUES (6, 'SILVER', 8, 38000, 128049153);
INSERT INTO public_Goods VALUES (7, 'PALLADIUM', 8, 50000, 128049152);
INSERT INTO public_Goods VALUES (8, 'BIOWASTE', 14, 60, 128049241);
CREATE TABLE public_Rares (`ID` INTEGER PRIMARY KEY, `RareName` TEXT, `Category` INTEGER, `Price` INTEGER, `StarSystem` TEXT, `Station` TEXT, `ED_ID` INTEGER, `MarketAddress` INTEGER);
INSERT INTO public_Rares VALUES (1001, 'Lavian Brandy', 3, 9000, 'Lave', 'Lave Station', 128066403, 0);
CREATE TABLE public_OutfitTypes (`ID` INTEGER PRIMARY KEY, `Category` TEXT, `Name` TEXT, `Mount` TEXT, `Guidance` TEXT, `Ship` TEXT, `Class` TEXT, `Rating` TEXT, `EDDB_ID` INTEGER);
INSERT INTO public_OutfitTypes VALUES (128064103, 'Standard', 'Frame Shift Drive', '', '', '', '2', 'E', 0);
INSERT INTO public_OutfitTypes VALUES (128064033, 'Standard', 'Power Plant', '', '', '', '2', 'E', 0);
INSERT INTO public_OutfitTypes VALUES (128049381, 'Hardpoint', 'Pulse Laser', 'Fixed', '', '', '1', 'F', 0);
INSERT INTO public_OutfitTypes VALUES (128666644, 'Internal', 'Fuel Scoop', '', '', '', '1', 'E', 0);
INSERT INTO public_OutfitTypes VALUES (128049250, 'Standard', 'Lightweight Alloy', '', '', 'Sidewinder', '1', 'I', 0);
INSERT INTO public_OutfitTypes VALUES (128049519, 'Utility', 'Heat Sink Launcher', 'Turreted', '', '', '0', 'I', 0);
CREATE TABLE public_Category (`ID` INTEGER PRIMARY KEY, `Name` TEXT);
INSERT INTO public_Category VALUES (1, 'Chemicals');
INSERT INTO public_Category VALUES (2, 'Consumer Items');
INSERT INTO public_Category VALUES (3, 'Legal Drugs');
INSERT INTO public_Category VALUES (4, 'Foods');
INSERT INTO public_Category VALUES (5, 'Industrial Materials');
INSERT INTO public_Category VALUES (6, 'Machinery');
INSERT INTO public_Category VALUES (7, 'Medicines');
INSERT INTO public_Category VALUES (8, 'Metals');
INSERT INTO public_Category VALUES (9, 'Minerals');
INSERT INTO public_Category VALUES (10, 'Salvage');
INSERT INTO public_Category VALUES (11, 'Slavery');
INSERT INTO public_Category VALUES (12, 'Technology');
INSERT INTO public_Category VALUES (13, 'Textiles');
INSERT INTO public_Category VALUES (14, 'Waste');
INSERT INTO public_Category VALUES (15, 'Weapons');
INSERT INTO public_Category VALUES (16, 'NonMarketable');
CREATE TABLE public_Economy (`ID` INTEGER PRIMARY KEY, `Name` TEXT);
INSERT INTO public_Economy VALUES (0, 'None');
INSERT INTO public_Economy VALUES (1, 'Agriculture');
INSERT INTO public_Economy VALUES (2, 'Extraction');
INSERT INTO public_Economy VALUES (3, 'High Tech');
INSERT INTO public_Economy VALUES (4, 'Industrial');
INSERT INTO public_Economy VALUES (5, 'Military');
INSERT INTO public_Economy VALUES (6, 'Refinery');
INSERT INTO public_Economy VALUES (7, 'Service');
INSERT INTO public_Economy VALUES (8, 'Terraforming');
INSERT INTO public_Economy VALUES (9, 'Tourism');
INSERT INTO public_Economy VALUES (10, 'Colony');
CREATE TABLE public_Allegiance (`ID` INTEGER PRIMARY KEY, `Name` TEXT);
INSERT INTO public_Allegiance VALUES (1, 'ANARCHY');
INSERT INTO public_Allegiance VALUES (2, 'EMPIRE');
INSERT INTO public_Allegiance VALUES (3, 'ALLIANCE');
INSERT INTO public_Allegiance VALUES (4, 'INDEPENDENT');
INSERT INTO public_Allegiance VALUES (5, 'FEDERATION');
INSERT INTO public_Allegiance VALUES (6, 'ENGINEER');
INSERT INTO public_Allegiance VALUES (7, 'PILOTS FEDERATION');
INSERT INTO public_Allegiance VALUES (8, 'THARGOID');
INSERT INTO public_Allegiance VALUES (9, 'GUARDIAN');
CREATE TABLE public_ShipTypes (`ID` INTEGER PRIMARY KEY, `ShipName` TEXT, `Pad` TEXT, `Price` INTEGER, `Model` TEXT, `JournalName` TEXT, `ED_ID` INTEGER);
INSERT INTO public_ShipTypes VALUES (1, 'Eagle', 'S', 44800, 'EAGLE', 'EAGLE', 128049255);
INSERT INTO public_ShipTypes VALUES (2, 'Hauler', 'S', 52720, 'HAULER', 'HAULER', 128049261);
INSERT INTO public_ShipTypes VALUES (3, 'Cobra MkIII', 'S', 349720, 'COBRA MKIII', 'COBRAMKIII', 128049279);
INSERT INTO public_ShipTypes VALUES (4, 'Type-6 Transporter', 'M', 1045950, 'TYPE-6 TRANSPORTER', 'TYPE6', 128049285);
INSERT INTO public_ShipTypes VALUES (5, 'Python', 'M', 56978180, 'PYTHON', 'PYTHON', 128049339);
INSERT INTO public_ShipTypes VALUES (6, 'Anaconda', 'L', 146969450, 'ANACONDA', 'ANACONDA', 128049363);
INSERT INTO public_ShipTypes VALUES (7, 'Adder', 'S', 87810, 'ADDER', 'ADDER', 128049267);
INSERT INTO public_ShipTypes VALUES (8, 'Viper MkIII', 'S', 142930, 'VIPER MKIII', 'VIPER', 128049273);
INSERT INTO public_ShipTypes VALUES (9, 'Asp Explorer', 'M', 6661150, 'ASP EXPLORER', 'ASP', 128049303);
INSERT INTO public_ShipTypes VALUES (10, 'Vulture', 'S', 4925620, 'VULTURE', 'VULTURE', 128049309);
INSERT INTO public_ShipTypes VALUES (11, 'Type-7 Transporter', 'L', 17472250, 'TYPE-7 TRANSPORTER', 'TYPE7', 128049297);
INSERT INTO public_ShipTypes VALUES (12, 'Type-9 Heavy', 'L', 76555840, 'TYPE-9 HEAVY', 'TYPE9', 128049333);
INSERT INTO public_ShipTypes VALUES (13, 'Sidewinder', 'S', 32000, 'SIDEWINDER', 'SIDEWINDER', 128049249);
CREATE TABLE public_Materials (`ID` INTEGER PRIMARY KEY, `Name` TEXT, `JournalName` TEXT, `Category` TEXT, `Grade` TEXT);
INSERT INTO public_Materials VALUES (1, 'Iron', 'iron', 'Raw', 'Grade 1');
INSERT INTO public_Materials VALUES (2, 'Nickel', 'nickel', 'Raw', 'Grade 1');
INSERT INTO public_Materials VALUES (3, 'Carbon', 'carbon', 'Raw', 'Grade 1');
INSERT INTO public_Materials VALUES (4, 'Conductive Components', 'conductivecomponents', 'Manufactured', 'Grade 2');
INSERT INTO public_Materials VALUES (5, 'Anomalous Bulk Scan Data', 'bulkscandata', 'Encoded', 'Grade 1');
CREATE TABLE public_Elements (`ID` INTEGER PRIMARY KEY, `Name` TEXT);
INSERT INTO public_Elements VALUES (1, 'Aluminium');
INSERT INTO public_Elements VALUES (2, 'Cadmium');
INSERT INTO public_Elements VALUES (3, 'Carbon');
INSERT INTO public_Elements VALUES (4, 'Chromium');
INSERT INTO public_Elements VALUES (5, 'Germanium');
INSERT INTO public_Elements VALUES (6, 'Iron');
INSERT INTO public_Elements VALUES (7, 'Manganese');
INSERT INTO public_Elements VALUES (8, 'Molybdenum');
INSERT INTO public_Elements VALUES (9, 'Nickel');
INSERT INTO public_Elements VALUES (10, 'Niobium');
INSERT INTO public_Elements VALUES (11, 'Phosphorus');
INSERT INTO public_Elements VALUES (12, 'Polonium');
INSERT INTO public_Elements VALUES (13, 'Rhenium');
INSERT INTO public_Elements VALUES (14, 'Ruthenium');
INSERT INTO public_Elements VALUES (15, 'Selenium');
INSERT INTO public_Elements VALUES (16, 'Sulphur');
INSERT INTO public_Elements VALUES (17, 'Technetium');
INSERT INTO public_Elements VALUES (18, 'Tellurium');
INSERT INTO public_Elements VALUES (19, 'Tin');
INSERT INTO public_Elements VALUES (20, 'Titanium');
INSERT INTO public_Elements VALUES (21, 'Tungsten');
INSERT INTO public_Elements VALUES (22, 'Vanadium');
INSERT INTO public_Elements VALUES (23, 'Yttrium');
INSERT INTO public_Elements VALUES (24, 'Zinc');
INSERT INTO public_Elements VALUES (25, 'Zirconium');
INSERT INTO public_Elements VALUES (26, 'Antimony');
CREATE TABLE public_StarTypes (`ID` INTEGER PRIMARY KEY, `Class` TEXT, `Scoopable` INTEGER, `Name` TEXT);
INSERT INTO public_StarTypes VALUES (1, 'O', 1, 'O (Blue-White) Star');
INSERT INTO public_StarTypes VALUES (2, 'B', 1, 'B (Blue-White) Star');
INSERT INTO public_StarTypes VALUES (3, 'A', 1, 'A (Blue-White) Star');
INSERT INTO public_StarTypes VALUES (4, 'F', 1, 'F (White) Star');
INSERT INTO public_StarTypes VALUES (5, 'G', 1, 'G (White-Yellow) Star');
INSERT INTO public_StarTypes VALUES (6, 'K', 1, 'K (Yellow-Orange) Star');
INSERT INTO public_StarTypes VALUES (7, 'M', 1, 'M (Red dwarf) Star');
INSERT INTO public_StarTypes VALUES (8, 'N', 0, 'Neutron Star');
INSERT INTO public_StarTypes VALUES (9, 'H', 0, 'Black Hole');
CREATE TABLE public_PlanetClass (`ID` INTEGER PRIMARY KEY, `Name` TEXT);
INSERT INTO public_PlanetClass VALUES (1, 'Metal rich body');
INSERT INTO public_PlanetClass VALUES (2, 'High metal content body');
INSERT INTO public_PlanetClass VALUES (3, 'Rocky body');
INSERT INTO public_PlanetClass VALUES (4, 'Icy body');
INSERT INTO public_PlanetClass VALUES (5, 'Rocky ice body');
INSERT INTO public_PlanetClass VALUES (6, 'Earthlike body');
INSERT INTO public_PlanetClass VALUES (7, 'Water world');
INSERT INTO public_PlanetClass VALUES (8, 'Ammonia world');
INSERT INTO public_PlanetClass VALUES (9, 'Gas giant with water based life');
INSERT INTO public_PlanetClass VALUES (10, 'Sudarsky class I gas giant');
CREATE TABLE public_Atmospheres (`ID` INTEGER PRIMARY KEY, `Name` TEXT);
INSERT INTO public_Atmospheres VALUES (1, 'No atmosphere');
INSERT INTO public_Atmospheres VALUES (2, 'Thin carbon dioxide');
INSERT INTO public_Atmospheres VALUES (3, 'Thin ammonia');
INSERT INTO public_Atmospheres VALUES (4, 'Thin water');
INSERT INTO public_Atmospheres VALUES (5, 'Nitrogen');
INSERT INTO public_Atmospheres VALUES (6, 'Suitable for water-based life');
CREATE TABLE public_Volcanism (`ID` INTEGER PRIMARY KEY, `Name` TEXT);
INSERT INTO public_Volcanism VALUES (1, 'No volcanism');
INSERT INTO public_Volcanism VALUES (2, 'Minor water magma');
INSERT INTO public_Volcanism VALUES (3, 'Minor silicate vapour geysers');
INSERT INTO public_Volcanism VALUES (4, 'Major rocky magma');
CREATE TABLE public_FactionRanks (`ID` INTEGER PRIMARY KEY, `Level` INTEGER, `Empire` TEXT, `Federation` TEXT);
INSERT INTO public_FactionRanks VALUES (0, 0, 'None', 'None');
INSERT INTO public_FactionRanks VALUES (1, 1, 'Outsider', 'Recruit');
INSERT INTO public_FactionRanks VALUES (2, 2, 'Serf', 'Cadet');
INSERT INTO public_FactionRanks VALUES (3, 3, 'Master', 'Midshipman');
INSERT INTO public_FactionRanks VALUES (4, 4, 'Squire', 'Petty Officer');
INSERT INTO public_FactionRanks VALUES (5, 5, 'Knight', 'Chief Petty Officer');
INSERT INTO public_FactionRanks VALUES (6, 6, 'Lord', 'Warrant Officer');
INSERT INTO public_FactionRanks VALUES (7, 7, 'Baron', 'Ensign');
INSERT INTO public_FactionRanks VALUES (8, 8, 'Viscount', 'Lieutenant');
INSERT INTO public_FactionRanks VALUES (9, 9, 'Count', 'Lieutenant Commander');
INSERT INTO public_FactionRanks VALUES (10, 10, 'Earl', 'Post Commander');
INSERT INTO public_FactionRanks VALUES (11, 11, 'Marquis', 'Post Captain');
INSERT INTO public_FactionRanks VALUES (12, 12, 'Duke', 'Rear Admiral');
INSERT INTO public_FactionRanks VALUES (13, 13, 'Prince', 'Vice Admiral');
INSERT INTO public_FactionRanks VALUES (14, 14, 'King', 'Admiral');
CREATE TABLE public_RoleRanks (`ID` INTEGER PRIMARY KEY, `Combat` TEXT, `Trade` TEXT, `Explore` TEXT);
INSERT INTO public_RoleRanks VALUES (1, 'Harmless', 'Penniless', 'Aimless');
INSERT INTO public_RoleRanks VALUES (2, 'Mostly Harmless', 'Mostly Penniless', 'Mostly Aimless');
INSERT INTO public_RoleRanks VALUES (3, 'Novice', 'Peddler', 'Scout');
INSERT INTO public_RoleRanks VALUES (4, 'Competent', 'Dealer', 'Surveyor');
INSERT INTO public_RoleRanks VALUES (5, 'Expert', 'Merchant', 'Trailblazer');
INSERT INTO public_RoleRanks VALUES (6, 'Master', 'Broker', 'Pathfinder');
INSERT INTO public_RoleRanks VALUES (7, 'Dangerous', 'Entrepreneur', 'Ranger');
INSERT INTO public_RoleRanks VALUES (8, 'Deadly', 'Tycoon', 'Pioneer');
INSERT INTO public_RoleRanks VALUES (9, 'Elite', 'Elite', 'Elite');
CREATE TABLE public_FactionStates (`ID` INTEGER PRIMARY KEY, `Name` TEXT, `LocalName` TEXT);
INSERT INTO public_FactionStates VALUES (1, 'None', 'NONE');
INSERT INTO public_FactionStates VALUES (2, 'Boom', 'BOOM');
INSERT INTO public_FactionStates VALUES (3, 'Bust', 'BUST');
INSERT INTO public_FactionStates VALUES (4, 'CivilWar', 'CIVIL WAR');
INSERT INTO public_FactionStates VALUES (5, 'Election', 'ELECTION');
INSERT INTO public_FactionStates VALUES (6, 'Expansion', 'EXPANSION');
INSERT INTO public_FactionStates VALUES (7, 'War', 'WAR');
INSERT INTO public_FactionStates VALUES (8, 'CivilUnrest', 'CIVIL UNREST');
CREATE TABLE public_SecurityStates (`ID` INTEGER PRIMARY KEY, `Name` TEXT, `LocalName` TEXT);
INSERT INTO public_SecurityStates VALUES (1, '$GALAXY_MAP_INFO_state_anarchy;', 'ANARCHY');
INSERT INTO public_SecurityStates VALUES (2, '$SYSTEM_SECURITY_low;', 'LOW');
INSERT INTO public_SecurityStates VALUES (3, '$SYSTEM_SECURITY_medium;', 'MEDIUM');
INSERT INTO public_SecurityStates VALUES (4, '$SYSTEM_SECURITY_high;', 'HIGH');
CREATE TABLE public_MarketTypes (`ID` INTEGER PRIMARY KEY, `Name` TEXT, `Pad` TEXT, `Location` TEXT);
INSERT INTO public_MarketTypes VALUES (1, 'CORIOLIS STARPORT', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (2, 'ORBIS STARPORT', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (3, 'OCELLUS STARPORT', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (4, 'ORBIS STATION', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (5, 'OUTPOST', 'M', 'SPACE');
INSERT INTO public_MarketTypes VALUES (6, 'CIVILIAN OUTPOST', 'M', 'SPACE');
INSERT INTO public_MarketTypes VALUES (7, 'COMMERCIAL OUTPOST', 'M', 'SPACE');
INSERT INTO public_MarketTypes VALUES (8, 'INDUSTRIAL OUTPOST', 'M', 'SPACE');
INSERT INTO public_MarketTypes VALUES (9, 'MILITARY OUTPOST', 'M', 'SPACE');
INSERT INTO public_MarketTypes VALUES (10, 'DAMAGED CORIOLIS', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (11, 'DAMAGED ORBIS', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (12, 'DAMAGED OUTPOST', 'M', 'SPACE');
INSERT INTO public_MarketTypes VALUES (13, 'PLANETARY PORT', 'L', 'PLANETARY');
INSERT INTO public_MarketTypes VALUES (14, 'PLANETARY OUTPOST', 'L', 'PLANETARY');
INSERT INTO public_MarketTypes VALUES (15, 'ENGINEER BASE', 'L', 'PLANETARY');
INSERT INTO public_MarketTypes VALUES (16, 'ASTEROID BASE', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (17, 'MEGA SHIP', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (18, 'ABANDONED CORIOLIS', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (19, 'BERNAL SPHERE', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (20, 'FLEET CARRIER', 'L', 'SPACE');
INSERT INTO public_MarketTypes VALUES (21, 'SETTLEMENT SMALL PADS', 'S', 'PLANETARY');
INSERT INTO public_MarketTypes VALUES (22, 'SETTLEMENT MEDIUM PADS', 'M', 'PLANETARY');
INSERT INTO public_MarketTypes VALUES (23, 'SETTLEMENT LARGE PADS', 'L', 'PLANETARY');
CREATE TABLE public_Powers (`ID` INTEGER PRIMARY KEY, `Name` TEXT);
INSERT INTO public_Powers VALUES (1, 'Aisling Duval');
INSERT INTO public_Powers VALUES (2, 'Edmund Mahon');
INSERT INTO public_Powers VALUES (3, 'Felicia Winters');
INSERT INTO public_Powers VALUES (4, 'Zachary Hudson');
INSERT INTO public_Powers VALUES (5, 'Li Yong-Rui');
INSERT INTO public_Powers VALUES (6, 'Jerome Archer');
INSERT INTO public_Powers VALUES (7, 'Nakato Kaine');
CREATE TABLE public_Commodities (`ED_ID` INTEGER, `Name` TEXT, `Category` TEXT, `AvgPrice` INTEGER);
INSERT INTO public_Goods VALUES
(9, 'EXPLOSIVES', 1, 500, 0),
(10, 'HYDROGEN PEROXIDE', 1, 500, 0),
(11, 'LIQUID OXYGEN', 1, 500, 0),
(12, 'MINERAL OIL', 1, 500, 0),
(13, 'NERVE AGENTS', 1, 500, 0),
(14, 'PESTICIDES', 1, 500, 0),
(15, 'ROCKFORTH FERTILISER', 1, 500, 0),
(16, 'SURFACE STABILISERS', 1, 500, 0),
(17, 'SYNTHETIC REAGENTS', 1, 500, 0),
(18, 'AGRONOMIC TREATMENT', 1, 500, 0),
(19, 'CLOTHING', 2, 1500, 0),
(20, 'CONSUMER TECHNOLOGY', 2, 1500, 0),
(21, 'DOMESTIC APPLIANCES', 2, 1500, 0),
(22, 'EVACUATION SHELTER', 2, 1500, 0),
(23, 'SURVIVAL EQUIPMENT', 2, 1500, 0),
(24, 'DURADRIVES', 2, 1500, 0),
(25, 'BEER', 3, 1000, 0),
(26, 'BOOTLEG LIQUOR', 3, 1000, 0),
(27, 'LIQUOR', 3, 1000, 0),
(28, 'NARCOTICS', 3, 1000, 0),
(29, 'ONIONHEAD GAMMA STRAIN', 3, 1000, 0),
(30, 'TOBACCO', 3, 1000, 0),
(31, 'WINE', 3, 1000, 0),
(32, 'ALGAE', 4, 400, 0),
(33, 'ANIMAL MEAT', 4, 400, 0),
(34, 'FISH', 4, 400, 0),
(35, 'FOOD CARTRIDGES', 4, 400, 0),
(36, 'FRUIT AND VEGETABLES', 4, 400, 0),
(37, 'GRAIN', 4, 400, 0),
(38, 'SYNTHETIC MEAT', 4, 400, 0),
(39, 'CERAMIC COMPOSITES', 5, 2000, 0),
(40, 'CMM COMPOSITE', 5, 2000, 0),
(41, 'INSULATING MEMBRANE', 5, 2000, 0),
(42, 'META-ALLOYS', 5, 2000, 0),
(43, 'MICRO-WEAVE COOLING HOSES', 5, 2000, 0),
(44, 'NEOFABRIC INSULATION', 5, 2000, 0),
(45, 'POLYMERS', 5, 2000, 0),
(46, 'SEMICONDUCTORS', 5, 2000, 0),
(47, 'SUPERCONDUCTORS', 5, 2000, 0),
(48, 'ATMOSPHERIC PROCESSORS', 6, 2500, 0),
(49, 'BUILDING FABRICATORS', 6, 2500, 0),
(50, 'CROP HARVESTERS', 6, 2500, 0),
(51, 'EMERGENCY POWER CELLS', 6, 2500, 0),
(52, 'ENERGY GRID ASSEMBLY', 6, 2500, 0),
(53, 'EXHAUST MANIFOLD', 6, 2500, 0),
(54, 'GEOLOGICAL EQUIPMENT', 6, 2500, 0),
(55, 'HEATSINK INTERLINK', 6, 2500, 0),
(56, 'HN SHOCK MOUNT', 6, 2500, 0),
(57, 'MAGNETIC EMITTER COIL', 6, 2500, 0),
(58, 'MARINE EQUIPMENT', 6, 2500, 0),
(59, 'MICROBIAL FURNACES', 6, 2500, 0),
(60, 'MINERAL EXTRACTORS', 6, 2500, 0),
(61, 'MODULAR TERMINALS', 6, 2500, 0),
(62, 'POWER CONVERTER', 6, 2500, 0),
(63, 'POWER GENERATORS', 6, 2500, 0),
(64, 'POWER TRANSFER BUS', 6, 2500, 0),
(65, 'RADIATION BAFFLE', 6, 2500, 0),
(66, 'REINFORCED MOUNTING PLATE', 6, 2500, 0),
(67, 'SKIMMER COMPONENTS', 6, 2500, 0),
(68, 'THERMAL COOLING UNITS', 6, 2500, 0),
(69, 'WATER PURIFIERS', 6, 2500, 0),
(70, 'ADVANCED MEDICINES', 7, 2500, 0),
(71, 'AGRI-MEDICINES', 7, 2500, 0),
(72, 'BASIC MEDICINES', 7, 2500, 0),
(73, 'COMBAT STABILISERS', 7, 2500, 0),
(74, 'PERFORMANCE ENHANCERS', 7, 2500, 0),
(75, 'PROGENITOR CELLS', 7, 2500, 0),
(76, 'NANOMEDICINES', 7, 2500, 0),
(77, 'ALUMINIUM', 8, 5000, 0),
(78, 'BERYLLIUM', 8, 5000, 0),
(79, 'BISMUTH', 8, 5000, 0),
(80, 'PLATINUM', 8, 19000, 0),
(81, 'PAINITE', 9, 40000, 0),
(82, 'COBALT', 8, 5000, 0),
(83, 'COPPER', 8, 5000, 0),
(84, 'GALLIUM', 8, 5000, 0),
(85, 'HAFNIUM 178', 8, 5000, 0),
(86, 'INDIUM', 8, 5000, 0),
(87, 'LANTHANUM', 8, 5000, 0),
(88, 'LITHIUM', 8, 5000, 0),
(89, 'OSMIUM', 8, 5000, 0),
(90, 'PRASEODYMIUM', 8, 5000, 0),
(91, 'SAMARIUM', 8, 5000, 0),
(92, 'STEEL', 8, 5000, 0),
(93, 'TANTALUM', 8, 5000, 0),
(94, 'THALLIUM', 8, 5000, 0),
(95, 'THORIUM', 8, 5000, 0),
(96, 'TITANIUM', 8, 5000, 0),
(97, 'URANIUM', 8, 5000, 0),
(98, 'BAUXITE', 9, 3000, 0),
(99, 'BERTRANDITE', 9, 3000, 0),
(100, 'COLTAN', 9, 3000, 0),
(101, 'CRYOLITE', 9, 3000, 0),
(102, 'GALLITE', 9, 3000, 0),
(103, 'GOSLARITE', 9, 3000, 0),
(104, 'INDITE', 9, 3000, 0),
(105, 'JADEITE', 9, 3000, 0),
(106, 'LEPIDOLITE', 9, 3000, 0),
(107, 'LITHIUM HYDROXIDE', 9, 3000, 0),
(108, 'METHANE CLATHRATE', 9, 3000, 0),
(109, 'METHANOL MONOHYDRATE CRYSTALS', 9, 3000, 0),
(110, 'MOISSANITE', 9, 3000, 0),
(111, 'LOW TEMPERATURE DIAMONDS', 9, 57000, 0),
(112, 'PYROPHYLLITE', 9, 3000, 0),
(113, 'RUTILE', 9, 3000, 0),
(114, 'TAAFFEITE', 9, 3000, 0),
(115, 'URANINITE', 9, 3000, 0),
(116, 'HAEMATITE', 9, 3000, 0),
(117, 'AI RELICS', 10, 4000, 0),
(118, 'ANTIMATTER CONTAINMENT UNIT', 10, 4000, 0),
(119, 'ANTIQUITIES', 10, 4000, 0),
(120, 'ANCIENT ARTEFACT', 10, 4000, 0),
(121, 'COMMERCIAL SAMPLES', 10, 4000, 0),
(122, 'DAMAGED ESCAPE POD', 10, 4000, 0),
(123, 'DATA CORE', 10, 4000, 0),
(124, 'BROMELLITE', 9, 7000, 0),
(125, 'DIPLOMATIC BAG', 10, 4000, 0),
(126, 'ENCRYPTED CORRESPONDENCE', 10, 4000, 0),
(127, 'ENCRYPTED DATA STORAGE', 10, 4000, 0),
(128, 'EXPERIMENTAL CHEMICALS', 10, 4000, 0),
(129, 'FOSSIL REMNANTS', 10, 4000, 0),
(130, 'GEOLOGICAL SAMPLES', 10, 4000, 0),
(131, 'LARGE SURVEY DATA CACHE', 10, 4000, 0),
(132, 'MILITARY INTELLIGENCE', 10, 4000, 0),
(133, 'MILITARY PLANS', 10, 4000, 0),
(134, 'MYSTERIOUS IDOL', 10, 4000, 0),
(135, 'OCCUPIED ESCAPE POD', 10, 4000, 0),
(136, 'PERSONAL EFFECTS', 10, 4000, 0),
(137, 'POLITICAL PRISONERS', 10, 4000, 0),
(138, 'PRECIOUS GEMS', 10, 4000, 0),
(139, 'PROHIBITED RESEARCH MATERIALS', 10, 4000, 0),
(140, 'PROTOTYPE TECH', 10, 4000, 0),
(141, 'RARE ARTWORK', 10, 4000, 0),
(142, 'REBEL TRANSMISSIONS', 10, 4000, 0),
(143, 'SALVAGEABLE WRECKAGE', 10, 4000, 0),
(144, 'SAP 8 CORE CONTAINER', 10, 4000, 0),
(145, 'SCIENTIFIC RESEARCH', 10, 4000, 0),
(146, 'SCIENTIFIC SAMPLES', 10, 4000, 0),
(147, 'SPACE PIONEER RELICS', 10, 4000, 0),
(148, 'TACTICAL DATA', 10, 4000, 0),
(149, 'TECHNICAL BLUEPRINTS', 10, 4000, 0),
(150, 'TRADE DATA', 10, 4000, 0),
(151, 'TRINKETS OF HIDDEN FORTUNE', 10, 4000, 0),
(152, 'UNCLASSIFIED RELIC', 10, 4000, 0),
(153, 'UNOCCUPIED ESCAPE POD', 10, 4000, 0),
(154, 'UNSTABLE DATA CORE', 10, 4000, 0),
(155, 'HOSTAGES', 10, 4000, 0),
(156, 'TIME CAPSULE', 10, 4000, 0),
(157, 'BLACK BOX', 10, 4000, 0),
(158, 'ANCIENT KEY', 10, 4000, 0),
(159, 'ANCIENT ORB', 10, 4000, 0),
(160, 'ANCIENT CASKET', 10, 4000, 0),
(161, 'ANCIENT RELIC', 10, 4000, 0),
(162, 'ANCIENT TABLET', 10, 4000, 0),
(163, 'ANCIENT TOTEM', 10, 4000, 0),
(164, 'ANCIENT URN', 10, 4000, 0),
(165, 'IMPERIAL SLAVES', 11, 12000, 0),
(166, 'SLAVES', 11, 12000, 0),
(167, 'ADVANCED CATALYSERS', 12, 5000, 0),
(168, 'ANIMAL MONITORS', 12, 5000, 0),
(169, 'AQUAPONIC SYSTEMS', 12, 5000, 0),
(170, 'AUTO-FABRICATORS', 12, 5000, 0),
(171, 'BIOREDUCING LICHEN', 12, 5000, 0),
(172, 'COMPUTER COMPONENTS', 12, 5000, 0),
(173, 'H.E. SUITS', 12, 5000, 0),
(174, 'HARDWARE DIAGNOSTIC SENSOR', 12, 5000, 0),
(175, 'LAND ENRICHMENT SYSTEMS', 12, 5000, 0),
(176, 'MEDICAL DIAGNOSTIC EQUIPMENT', 12, 5000, 0),
(177, 'MICRO CONTROLLERS', 12, 5000, 0),
(178, 'MUON IMAGER', 12, 5000, 0),
(179, 'NANOBREAKERS', 12, 5000, 0),
(180, 'RESONATING SEPARATORS', 12, 5000, 0),
(181, 'ROBOTICS', 12, 5000, 0),
(182, 'STRUCTURAL REGULATORS', 12, 5000, 0),
(183, 'TELEMETRY SUITE', 12, 5000, 0),
(184, 'ION DISTRIBUTOR', 12, 5000, 0),
(185, 'CONDUCTIVE FABRICS', 13, 1500, 0),
(186, 'LEATHER', 13, 1500, 0),
(187, 'MILITARY GRADE FABRICS', 13, 1500, 0),
(188, 'NATURAL FABRICS', 13, 1500, 0),
(189, 'SYNTHETIC FABRICS', 13, 1500, 0),
(190, 'CHEMICAL WASTE', 14, 100, 0),
(191, 'SCRAP', 14, 100, 0),
(192, 'TOXIC WASTE', 14, 100, 0),
(193, 'BATTLE WEAPONS', 15, 5000, 0),
(194, 'LANDMINES', 15, 5000, 0),
(195, 'NON-LETHAL WEAPONS', 15, 5000, 0),
(196, 'PERSONAL WEAPONS', 15, 5000, 0),
(197, 'REACTIVE ARMOUR', 15, 5000, 0),
(198, 'LIMPET', 16, 0, 0),
(199, 'THARGOID SENSOR', 16, 0, 0),
(200, 'THARGOID PROBE', 16, 0, 0),
(201, 'THARGOID HEART', 16, 0, 0),
(202, 'THARGOID BIOLOGICAL MATTER', 16, 0, 0),
(203, 'THARGOID TECHNOLOGY SAMPLES', 16, 0, 0),
(204, 'THARGOID RESIN', 16, 0, 0),
(205, 'THARGOID SCOUT TISSUE SAMPLE', 16, 0, 0),
(206, 'THARGOID CYCLOPS TISSUE SAMPLE', 16, 0, 0),
(207, 'THARGOID BASILISK TISSUE SAMPLE', 16, 0, 0),
(208, 'THARGOID MEDUSA TISSUE SAMPLE', 16, 0, 0),
(209, 'THARGOID HYDRA TISSUE SAMPLE', 16, 0, 0),
(210, 'RHODPLUMSITE', 9, 250000, 0),
(211, 'SERENDIBITE', 9, 250000, 0),
(212, 'MONAZITE', 9, 250000, 0),
(213, 'MUSGRAVITE', 9, 250000, 0),
(214, 'BENITOITE', 9, 250000, 0),
(215, 'GRANDIDIERITE', 9, 250000, 0),
(216, 'ALEXANDRITE', 9, 250000, 0),
(217, 'VOID OPALS', 9, 250000, 0),
(218, 'OCCUPIED CRYOPOD', 16, 0, 0),
(219, 'GUARDIAN CASKET', 16, 0, 0),
(220, 'GUARDIAN ORB', 16, 0, 0),
(221, 'GUARDIAN RELIC', 16, 0, 0),
(222, 'TRITIUM', 1, 41000, 128961249);
