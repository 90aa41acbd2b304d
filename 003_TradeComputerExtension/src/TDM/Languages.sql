-- Template of DB\Languages.db (TDM\Languages.tdm): the tables public_<Name> that the program reads and writes.
CREATE TABLE public_LOC_Goods (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Goods VALUES (1, 'HYDROGEN FUEL', 'Hydrogen Fuel', 'Hydrogen Fuel', 'Hydrogen Fuel', 'Hydrogen Fuel');
INSERT INTO public_LOC_Goods VALUES (2, 'WATER', 'Water', 'Water', 'Water', 'Water');
INSERT INTO public_LOC_Goods VALUES (3, 'TEA', 'Tea', 'Tea', 'Tea', 'Tea');
INSERT INTO public_LOC_Goods VALUES (4, 'COFFEE', 'Coffee', 'Coffee', 'Coffee', 'Coffee');
INSERT INTO public_LOC_Goods VALUES (5, 'GOLD', 'Gold', 'Gold', 'Gold', 'Gold');
INSERT INTO public_LOC_Goods VALUES (6, 'SILVER', 'Silver', 'Silver', 'Silver', 'Silver');
INSERT INTO public_LOC_Goods VALUES (7, 'PALLADIUM', 'Palladium', 'Palladium', 'Palladium', 'Palladium');
INSERT INTO public_LOC_Goods VALUES (8, 'BIOWASTE', 'Biowaste', 'Biowaste', 'Biowaste', 'Biowaste');
INSERT INTO public_LOC_Goods VALUES
(9, 'EXPLOSIVES', 'Explosives', 'Explosives', 'Explosives', 'Explosives'),
(10, 'HYDROGEN PEROXIDE', 'Hydrogen Peroxide', 'Hydrogen Peroxide', 'Hydrogen Peroxide', 'Hydrogen Peroxide'),
(11, 'LIQUID OXYGEN', 'Liquid Oxygen', 'Liquid Oxygen', 'Liquid Oxygen', 'Liquid Oxygen'),
(12, 'MINERAL OIL', 'Mineral Oil', 'Mineral Oil', 'Mineral Oil', 'Mineral Oil'),
(13, 'NERVE AGENTS', 'Nerve Agents', 'Nerve Agents', 'Nerve Agents', 'Nerve Agents'),
(14, 'PESTICIDES', 'Pesticides', 'Pesticides', 'Pesticides', 'Pesticides'),
(15, 'ROCKFORTH FERTILISER', 'Rockforth Fertiliser', 'Rockforth Fertiliser', 'Rockforth Fertiliser', 'Rockforth Fertiliser'),
(16, 'SURFACE STABILISERS', 'Surface Stabilisers', 'Surface Stabilisers', 'Surface Stabilisers', 'Surface Stabilisers'),
(17, 'SYNTHETIC REAGENTS', 'Synthetic Reagents', 'Synthetic Reagents', 'Synthetic Reagents', 'Synthetic Reagents'),
(18, 'AGRONOMIC TREATMENT', 'Agronomic Treatment', 'Agronomic Treatment', 'Agronomic Treatment', 'Agronomic Treatment'),
(19, 'CLOTHING', 'Clothing', 'Clothing', 'Clothing', 'Clothing'),
(20, 'CONSUMER TECHNOLOGY', 'Consumer Technology', 'Consumer Technology', 'Consumer Technology', 'Consumer Technology'),
(21, 'DOMESTIC APPLIANCES', 'Domestic Appliances', 'Domestic Appliances', 'Domestic Appliances', 'Domestic Appliances'),
(22, 'EVACUATION SHELTER', 'Evacuation Shelter', 'Evacuation Shelter', 'Evacuation Shelter', 'Evacuation Shelter'),
(23, 'SURVIVAL EQUIPMENT', 'Survival Equipment', 'Survival Equipment', 'Survival Equipment', 'Survival Equipment'),
(24, 'DURADRIVES', 'Duradrives', 'Duradrives', 'Duradrives', 'Duradrives'),
(25, 'BEER', 'Beer', 'Beer', 'Beer', 'Beer'),
(26, 'BOOTLEG LIQUOR', 'Bootleg Liquor', 'Bootleg Liquor', 'Bootleg Liquor', 'Bootleg Liquor'),
(27, 'LIQUOR', 'Liquor', 'Liquor', 'Liquor', 'Liquor'),
(28, 'NARCOTICS', 'Narcotics', 'Narcotics', 'Narcotics', 'Narcotics'),
(29, 'ONIONHEAD GAMMA STRAIN', 'Onionhead Gamma Strain', 'Onionhead Gamma Strain', 'Onionhead Gamma Strain', 'Onionhead Gamma Strain'),
(30, 'TOBACCO', 'Tobacco', 'Tobacco', 'Tobacco', 'Tobacco'),
(31, 'WINE', 'Wine', 'Wine', 'Wine', 'Wine'),
(32, 'ALGAE', 'Algae', 'Algae', 'Algae', 'Algae'),
(33, 'ANIMAL MEAT', 'Animal Meat', 'Animal Meat', 'Animal Meat', 'Animal Meat'),
(34, 'FISH', 'Fish', 'Fish', 'Fish', 'Fish'),
(35, 'FOOD CARTRIDGES', 'Food Cartridges', 'Food Cartridges', 'Food Cartridges', 'Food Cartridges'),
(36, 'FRUIT AND VEGETABLES', 'Fruit And Vegetables', 'Fruit And Vegetables', 'Fruit And Vegetables', 'Fruit And Vegetables'),
(37, 'GRAIN', 'Grain', 'Grain', 'Grain', 'Grain'),
(38, 'SYNTHETIC MEAT', 'Synthetic Meat', 'Synthetic Meat', 'Synthetic Meat', 'Synthetic Meat'),
(39, 'CERAMIC COMPOSITES', 'Ceramic Composites', 'Ceramic Composites', 'Ceramic Composites', 'Ceramic Composites'),
(40, 'CMM COMPOSITE', 'Cmm Composite', 'Cmm Composite', 'Cmm Composite', 'Cmm Composite'),
(41, 'INSULATING MEMBRANE', 'Insulating Membrane', 'Insulating Membrane', 'Insulating Membrane', 'Insulating Membrane'),
(42, 'META-ALLOYS', 'Meta-alloys', 'Meta-alloys', 'Meta-alloys', 'Meta-alloys'),
(43, 'MICRO-WEAVE COOLING HOSES', 'Micro-weave Cooling Hoses', 'Micro-weave Cooling Hoses', 'Micro-weave Cooling Hoses', 'Micro-weave Cooling Hoses'),
(44, 'NEOFABRIC INSULATION', 'Neofabric Insulation', 'Neofabric Insulation', 'Neofabric Insulation', 'Neofabric Insulation'),
(45, 'POLYMERS', 'Polymers', 'Polymers', 'Polymers', 'Polymers'),
(46, 'SEMICONDUCTORS', 'Semiconductors', 'Semiconductors', 'Semiconductors', 'Semiconductors'),
(47, 'SUPERCONDUCTORS', 'Superconductors', 'Superconductors', 'Superconductors', 'Superconductors'),
(48, 'ATMOSPHERIC PROCESSORS', 'Atmospheric Processors', 'Atmospheric Processors', 'Atmospheric Processors', 'Atmospheric Processors'),
(49, 'BUILDING FABRICATORS', 'Building Fabricators', 'Building Fabricators', 'Building Fabricators', 'Building Fabricators'),
(50, 'CROP HARVESTERS', 'Crop Harvesters', 'Crop Harvesters', 'Crop Harvesters', 'Crop Harvesters'),
(51, 'EMERGENCY POWER CELLS', 'Emergency Power Cells', 'Emergency Power Cells', 'Emergency Power Cells', 'Emergency Power Cells'),
(52, 'ENERGY GRID ASSEMBLY', 'Energy Grid Assembly', 'Energy Grid Assembly', 'Energy Grid Assembly', 'Energy Grid Assembly'),
(53, 'EXHAUST MANIFOLD', 'Exhaust Manifold', 'Exhaust Manifold', 'Exhaust Manifold', 'Exhaust Manifold'),
(54, 'GEOLOGICAL EQUIPMENT', 'Geological Equipment', 'Geological Equipment', 'Geological Equipment', 'Geological Equipment'),
(55, 'HEATSINK INTERLINK', 'Heatsink Interlink', 'Heatsink Interlink', 'Heatsink Interlink', 'Heatsink Interlink'),
(56, 'HN SHOCK MOUNT', 'Hn Shock Mount', 'Hn Shock Mount', 'Hn Shock Mount', 'Hn Shock Mount'),
(57, 'MAGNETIC EMITTER COIL', 'Magnetic Emitter Coil', 'Magnetic Emitter Coil', 'Magnetic Emitter Coil', 'Magnetic Emitter Coil'),
(58, 'MARINE EQUIPMENT', 'Marine Equipment', 'Marine Equipment', 'Marine Equipment', 'Marine Equipment'),
(59, 'MICROBIAL FURNACES', 'Microbial Furnaces', 'Microbial Furnaces', 'Microbial Furnaces', 'Microbial Furnaces'),
(60, 'MINERAL EXTRACTORS', 'Mineral Extractors', 'Mineral Extractors', 'Mineral Extractors', 'Mineral Extractors'),
(61, 'MODULAR TERMINALS', 'Modular Terminals', 'Modular Terminals', 'Modular Terminals', 'Modular Terminals'),
(62, 'POWER CONVERTER', 'Power Converter', 'Power Converter', 'Power Converter', 'Power Converter'),
(63, 'POWER GENERATORS', 'Power Generators', 'Power Generators', 'Power Generators', 'Power Generators'),
(64, 'POWER TRANSFER BUS', 'Power Transfer Bus', 'Power Transfer Bus', 'Power Transfer Bus', 'Power Transfer Bus'),
(65, 'RADIATION BAFFLE', 'Radiation Baffle', 'Radiation Baffle', 'Radiation Baffle', 'Radiation Baffle'),
(66, 'REINFORCED MOUNTING PLATE', 'Reinforced Mounting Plate', 'Reinforced Mounting Plate', 'Reinforced Mounting Plate', 'Reinforced Mounting Plate'),
(67, 'SKIMMER COMPONENTS', 'Skimmer Components', 'Skimmer Components', 'Skimmer Components', 'Skimmer Components'),
(68, 'THERMAL COOLING UNITS', 'Thermal Cooling Units', 'Thermal Cooling Units', 'Thermal Cooling Units', 'Thermal Cooling Units'),
(69, 'WATER PURIFIERS', 'Water Purifiers', 'Water Purifiers', 'Water Purifiers', 'Water Purifiers'),
(70, 'ADVANCED MEDICINES', 'Advanced Medicines', 'Advanced Medicines', 'Advanced Medicines', 'Advanced Medicines'),
(71, 'AGRI-MEDICINES', 'Agri-medicines', 'Agri-medicines', 'Agri-medicines', 'Agri-medicines'),
(72, 'BASIC MEDICINES', 'Basic Medicines', 'Basic Medicines', 'Basic Medicines', 'Basic Medicines'),
(73, 'COMBAT STABILISERS', 'Combat Stabilisers', 'Combat Stabilisers', 'Combat Stabilisers', 'Combat Stabilisers'),
(74, 'PERFORMANCE ENHANCERS', 'Performance Enhancers', 'Performance Enhancers', 'Performance Enhancers', 'Performance Enhancers'),
(75, 'PROGENITOR CELLS', 'Progenitor Cells', 'Progenitor Cells', 'Progenitor Cells', 'Progenitor Cells'),
(76, 'NANOMEDICINES', 'Nanomedicines', 'Nanomedicines', 'Nanomedicines', 'Nanomedicines'),
(77, 'ALUMINIUM', 'Aluminium', 'Aluminium', 'Aluminium', 'Aluminium'),
(78, 'BERYLLIUM', 'Beryllium', 'Beryllium', 'Beryllium', 'Beryllium'),
(79, 'BISMUTH', 'Bismuth', 'Bismuth', 'Bismuth', 'Bismuth'),
(80, 'PLATINUM', 'Platinum', 'Platinum', 'Platinum', 'Platinum'),
(81, 'PAINITE', 'Painite', 'Painite', 'Painite', 'Painite'),
(82, 'COBALT', 'Cobalt', 'Cobalt', 'Cobalt', 'Cobalt'),
(83, 'COPPER', 'Copper', 'Copper', 'Copper', 'Copper'),
(84, 'GALLIUM', 'Gallium', 'Gallium', 'Gallium', 'Gallium'),
(85, 'HAFNIUM 178', 'Hafnium 178', 'Hafnium 178', 'Hafnium 178', 'Hafnium 178'),
(86, 'INDIUM', 'Indium', 'Indium', 'Indium', 'Indium'),
(87, 'LANTHANUM', 'Lanthanum', 'Lanthanum', 'Lanthanum', 'Lanthanum'),
(88, 'LITHIUM', 'Lithium', 'Lithium', 'Lithium', 'Lithium'),
(89, 'OSMIUM', 'Osmium', 'Osmium', 'Osmium', 'Osmium'),
(90, 'PRASEODYMIUM', 'Praseodymium', 'Praseodymium', 'Praseodymium', 'Praseodymium'),
(91, 'SAMARIUM', 'Samarium', 'Samarium', 'Samarium', 'Samarium'),
(92, 'STEEL', 'Steel', 'Steel', 'Steel', 'Steel'),
(93, 'TANTALUM', 'Tantalum', 'Tantalum', 'Tantalum', 'Tantalum'),
(94, 'THALLIUM', 'Thallium', 'Thallium', 'Thallium', 'Thallium'),
(95, 'THORIUM', 'Thorium', 'Thorium', 'Thorium', 'Thorium'),
(96, 'TITANIUM', 'Titanium', 'Titanium', 'Titanium', 'Titanium'),
(97, 'URANIUM', 'Uranium', 'Uranium', 'Uranium', 'Uranium'),
(98, 'BAUXITE', 'Bauxite', 'Bauxite', 'Bauxite', 'Bauxite'),
(99, 'BERTRANDITE', 'Bertrandite', 'Bertrandite', 'Bertrandite', 'Bertrandite'),
(100, 'COLTAN', 'Coltan', 'Coltan', 'Coltan', 'Coltan'),
(101, 'CRYOLITE', 'Cryolite', 'Cryolite', 'Cryolite', 'Cryolite'),
(102, 'GALLITE', 'Gallite', 'Gallite', 'Gallite', 'Gallite'),
(103, 'GOSLARITE', 'Goslarite', 'Goslarite', 'Goslarite', 'Goslarite'),
(104, 'INDITE', 'Indite', 'Indite', 'Indite', 'Indite'),
(105, 'JADEITE', 'Jadeite', 'Jadeite', 'Jadeite', 'Jadeite'),
(106, 'LEPIDOLITE', 'Lepidolite', 'Lepidolite', 'Lepidolite', 'Lepidolite'),
(107, 'LITHIUM HYDROXIDE', 'Lithium Hydroxide', 'Lithium Hydroxide', 'Lithium Hydroxide', 'Lithium Hydroxide'),
(108, 'METHANE CLATHRATE', 'Methane Clathrate', 'Methane Clathrate', 'Methane Clathrate', 'Methane Clathrate'),
(109, 'METHANOL MONOHYDRATE CRYSTALS', 'Methanol Monohydrate Crystals', 'Methanol Monohydrate Crystals', 'Methanol Monohydrate Crystals', 'Methanol Monohydrate Crystals'),
(110, 'MOISSANITE', 'Moissanite', 'Moissanite', 'Moissanite', 'Moissanite'),
(111, 'LOW TEMPERATURE DIAMONDS', 'Low Temperature Diamonds', 'Low Temperature Diamonds', 'Low Temperature Diamonds', 'Low Temperature Diamonds'),
(112, 'PYROPHYLLITE', 'Pyrophyllite', 'Pyrophyllite', 'Pyrophyllite', 'Pyrophyllite'),
(113, 'RUTILE', 'Rutile', 'Rutile', 'Rutile', 'Rutile'),
(114, 'TAAFFEITE', 'Taaffeite', 'Taaffeite', 'Taaffeite', 'Taaffeite'),
(115, 'URANINITE', 'Uraninite', 'Uraninite', 'Uraninite', 'Uraninite'),
(116, 'HAEMATITE', 'Haematite', 'Haematite', 'Haematite', 'Haematite'),
(117, 'AI RELICS', 'Ai Relics', 'Ai Relics', 'Ai Relics', 'Ai Relics'),
(118, 'ANTIMATTER CONTAINMENT UNIT', 'Antimatter Containment Unit', 'Antimatter Containment Unit', 'Antimatter Containment Unit', 'Antimatter Containment Unit'),
(119, 'ANTIQUITIES', 'Antiquities', 'Antiquities', 'Antiquities', 'Antiquities'),
(120, 'ANCIENT ARTEFACT', 'Ancient Artefact', 'Ancient Artefact', 'Ancient Artefact', 'Ancient Artefact'),
(121, 'COMMERCIAL SAMPLES', 'Commercial Samples', 'Commercial Samples', 'Commercial Samples', 'Commercial Samples'),
(122, 'DAMAGED ESCAPE POD', 'Damaged Escape Pod', 'Damaged Escape Pod', 'Damaged Escape Pod', 'Damaged Escape Pod'),
(123, 'DATA CORE', 'Data Core', 'Data Core', 'Data Core', 'Data Core'),
(124, 'BROMELLITE', 'Bromellite', 'Bromellite', 'Bromellite', 'Bromellite'),
(125, 'DIPLOMATIC BAG', 'Diplomatic Bag', 'Diplomatic Bag', 'Diplomatic Bag', 'Diplomatic Bag'),
(126, 'ENCRYPTED CORRESPONDENCE', 'Encrypted Correspondence', 'Encrypted Correspondence', 'Encrypted Correspondence', 'Encrypted Correspondence'),
(127, 'ENCRYPTED DATA STORAGE', 'Encrypted Data Storage', 'Encrypted Data Storage', 'Encrypted Data Storage', 'Encrypted Data Storage'),
(128, 'EXPERIMENTAL CHEMICALS', 'Experimental Chemicals', 'Experimental Chemicals', 'Experimental Chemicals', 'Experimental Chemicals'),
(129, 'FOSSIL REMNANTS', 'Fossil Remnants', 'Fossil Remnants', 'Fossil Remnants', 'Fossil Remnants'),
(130, 'GEOLOGICAL SAMPLES', 'Geological Samples', 'Geological Samples', 'Geological Samples', 'Geological Samples'),
(131, 'LARGE SURVEY DATA CACHE', 'Large Survey Data Cache', 'Large Survey Data Cache', 'Large Survey Data Cache', 'Large Survey Data Cache'),
(132, 'MILITARY INTELLIGENCE', 'Military Intelligence', 'Military Intelligence', 'Military Intelligence', 'Military Intelligence'),
(133, 'MILITARY PLANS', 'Military Plans', 'Military Plans', 'Military Plans', 'Military Plans'),
(134, 'MYSTERIOUS IDOL', 'Mysterious Idol', 'Mysterious Idol', 'Mysterious Idol', 'Mysterious Idol'),
(135, 'OCCUPIED ESCAPE POD', 'Occupied Escape Pod', 'Occupied Escape Pod', 'Occupied Escape Pod', 'Occupied Escape Pod'),
(136, 'PERSONAL EFFECTS', 'Personal Effects', 'Personal Effects', 'Personal Effects', 'Personal Effects'),
(137, 'POLITICAL PRISONERS', 'Political Prisoners', 'Political Prisoners', 'Political Prisoners', 'Political Prisoners'),
(138, 'PRECIOUS GEMS', 'Precious Gems', 'Precious Gems', 'Precious Gems', 'Precious Gems'),
(139, 'PROHIBITED RESEARCH MATERIALS', 'Prohibited Research Materials', 'Prohibited Research Materials', 'Prohibited Research Materials', 'Prohibited Research Materials'),
(140, 'PROTOTYPE TECH', 'Prototype Tech', 'Prototype Tech', 'Prototype Tech', 'Prototype Tech'),
(141, 'RARE ARTWORK', 'Rare Artwork', 'Rare Artwork', 'Rare Artwork', 'Rare Artwork'),
(142, 'REBEL TRANSMISSIONS', 'Rebel Transmissions', 'Rebel Transmissions', 'Rebel Transmissions', 'Rebel Transmissions'),
(143, 'SALVAGEABLE WRECKAGE', 'Salvageable Wreckage', 'Salvageable Wreckage', 'Salvageable Wreckage', 'Salvageable Wreckage'),
(144, 'SAP 8 CORE CONTAINER', 'Sap 8 Core Container', 'Sap 8 Core Container', 'Sap 8 Core Container', 'Sap 8 Core Container'),
(145, 'SCIENTIFIC RESEARCH', 'Scientific Research', 'Scientific Research', 'Scientific Research', 'Scientific Research'),
(146, 'SCIENTIFIC SAMPLES', 'Scientific Samples', 'Scientific Samples', 'Scientific Samples', 'Scientific Samples'),
(147, 'SPACE PIONEER RELICS', 'Space Pioneer Relics', 'Space Pioneer Relics', 'Space Pioneer Relics', 'Space Pioneer Relics'),
(148, 'TACTICAL DATA', 'Tactical Data', 'Tactical Data', 'Tactical Data', 'Tactical Data'),
(149, 'TECHNICAL BLUEPRINTS', 'Technical Blueprints', 'Technical Blueprints', 'Technical Blueprints', 'Technical Blueprints'),
(150, 'TRADE DATA', 'Trade Data', 'Trade Data', 'Trade Data', 'Trade Data'),
(151, 'TRINKETS OF HIDDEN FORTUNE', 'Trinkets Of Hidden Fortune', 'Trinkets Of Hidden Fortune', 'Trinkets Of Hidden Fortune', 'Trinkets Of Hidden Fortune'),
(152, 'UNCLASSIFIED RELIC', 'Unclassified Relic', 'Unclassified Relic', 'Unclassified Relic', 'Unclassified Relic'),
(153, 'UNOCCUPIED ESCAPE POD', 'Unoccupied Escape Pod', 'Unoccupied Escape Pod', 'Unoccupied Escape Pod', 'Unoccupied Escape Pod'),
(154, 'UNSTABLE DATA CORE', 'Unstable Data Core', 'Unstable Data Core', 'Unstable Data Core', 'Unstable Data Core'),
(155, 'HOSTAGES', 'Hostages', 'Hostages', 'Hostages', 'Hostages'),
(156, 'TIME CAPSULE', 'Time Capsule', 'Time Capsule', 'Time Capsule', 'Time Capsule'),
(157, 'BLACK BOX', 'Black Box', 'Black Box', 'Black Box', 'Black Box'),
(158, 'ANCIENT KEY', 'Ancient Key', 'Ancient Key', 'Ancient Key', 'Ancient Key'),
(159, 'ANCIENT ORB', 'Ancient Orb', 'Ancient Orb', 'Ancient Orb', 'Ancient Orb'),
(160, 'ANCIENT CASKET', 'Ancient Casket', 'Ancient Casket', 'Ancient Casket', 'Ancient Casket'),
(161, 'ANCIENT RELIC', 'Ancient Relic', 'Ancient Relic', 'Ancient Relic', 'Ancient Relic'),
(162, 'ANCIENT TABLET', 'Ancient Tablet', 'Ancient Tablet', 'Ancient Tablet', 'Ancient Tablet'),
(163, 'ANCIENT TOTEM', 'Ancient Totem', 'Ancient Totem', 'Ancient Totem', 'Ancient Totem'),
(164, 'ANCIENT URN', 'Ancient Urn', 'Ancient Urn', 'Ancient Urn', 'Ancient Urn'),
(165, 'IMPERIAL SLAVES', 'Imperial Slaves', 'Imperial Slaves', 'Imperial Slaves', 'Imperial Slaves'),
(166, 'SLAVES', 'Slaves', 'Slaves', 'Slaves', 'Slaves'),
(167, 'ADVANCED CATALYSERS', 'Advanced Catalysers', 'Advanced Catalysers', 'Advanced Catalysers', 'Advanced Catalysers'),
(168, 'ANIMAL MONITORS', 'Animal Monitors', 'Animal Monitors', 'Animal Monitors', 'Animal Monitors'),
(169, 'AQUAPONIC SYSTEMS', 'Aquaponic Systems', 'Aquaponic Systems', 'Aquaponic Systems', 'Aquaponic Systems'),
(170, 'AUTO-FABRICATORS', 'Auto-fabricators', 'Auto-fabricators', 'Auto-fabricators', 'Auto-fabricators'),
(171, 'BIOREDUCING LICHEN', 'Bioreducing Lichen', 'Bioreducing Lichen', 'Bioreducing Lichen', 'Bioreducing Lichen'),
(172, 'COMPUTER COMPONENTS', 'Computer Components', 'Computer Components', 'Computer Components', 'Computer Components'),
(173, 'H.E. SUITS', 'H.e. Suits', 'H.e. Suits', 'H.e. Suits', 'H.e. Suits'),
(174, 'HARDWARE DIAGNOSTIC SENSOR', 'Hardware Diagnostic Sensor', 'Hardware Diagnostic Sensor', 'Hardware Diagnostic Sensor', 'Hardware Diagnostic Sensor'),
(175, 'LAND ENRICHMENT SYSTEMS', 'Land Enrichment Systems', 'Land Enrichment Systems', 'Land Enrichment Systems', 'Land Enrichment Systems'),
(176, 'MEDICAL DIAGNOSTIC EQUIPMENT', 'Medical Diagnostic Equipment', 'Medical Diagnostic Equipment', 'Medical Diagnostic Equipment', 'Medical Diagnostic Equipment'),
(177, 'MICRO CONTROLLERS', 'Micro Controllers', 'Micro Controllers', 'Micro Controllers', 'Micro Controllers'),
(178, 'MUON IMAGER', 'Muon Imager', 'Muon Imager', 'Muon Imager', 'Muon Imager'),
(179, 'NANOBREAKERS', 'Nanobreakers', 'Nanobreakers', 'Nanobreakers', 'Nanobreakers'),
(180, 'RESONATING SEPARATORS', 'Resonating Separators', 'Resonating Separators', 'Resonating Separators', 'Resonating Separators'),
(181, 'ROBOTICS', 'Robotics', 'Robotics', 'Robotics', 'Robotics'),
(182, 'STRUCTURAL REGULATORS', 'Structural Regulators', 'Structural Regulators', 'Structural Regulators', 'Structural Regulators'),
(183, 'TELEMETRY SUITE', 'Telemetry Suite', 'Telemetry Suite', 'Telemetry Suite', 'Telemetry Suite'),
(184, 'ION DISTRIBUTOR', 'Ion Distributor', 'Ion Distributor', 'Ion Distributor', 'Ion Distributor'),
(185, 'CONDUCTIVE FABRICS', 'Conductive Fabrics', 'Conductive Fabrics', 'Conductive Fabrics', 'Conductive Fabrics'),
(186, 'LEATHER', 'Leather', 'Leather', 'Leather', 'Leather'),
(187, 'MILITARY GRADE FABRICS', 'Military Grade Fabrics', 'Military Grade Fabrics', 'Military Grade Fabrics', 'Military Grade Fabrics'),
(188, 'NATURAL FABRICS', 'Natural Fabrics', 'Natural Fabrics', 'Natural Fabrics', 'Natural Fabrics'),
(189, 'SYNTHETIC FABRICS', 'Synthetic Fabrics', 'Synthetic Fabrics', 'Synthetic Fabrics', 'Synthetic Fabrics'),
(190, 'CHEMICAL WASTE', 'Chemical Waste', 'Chemical Waste', 'Chemical Waste', 'Chemical Waste'),
(191, 'SCRAP', 'Scrap', 'Scrap', 'Scrap', 'Scrap'),
(192, 'TOXIC WASTE', 'Toxic Waste', 'Toxic Waste', 'Toxic Waste', 'Toxic Waste'),
(193, 'BATTLE WEAPONS', 'Battle Weapons', 'Battle Weapons', 'Battle Weapons', 'Battle Weapons'),
(194, 'LANDMINES', 'Landmines', 'Landmines', 'Landmines', 'Landmines'),
(195, 'NON-LETHAL WEAPONS', 'Non-lethal Weapons', 'Non-lethal Weapons', 'Non-lethal Weapons', 'Non-lethal Weapons'),
(196, 'PERSONAL WEAPONS', 'Personal Weapons', 'Personal Weapons', 'Personal Weapons', 'Personal Weapons'),
(197, 'REACTIVE ARMOUR', 'Reactive Armour', 'Reactive Armour', 'Reactive Armour', 'Reactive Armour'),
(198, 'LIMPET', 'Limpet', 'Limpet', 'Limpet', 'Limpet'),
(199, 'THARGOID SENSOR', 'Thargoid Sensor', 'Thargoid Sensor', 'Thargoid Sensor', 'Thargoid Sensor'),
(200, 'THARGOID PROBE', 'Thargoid Probe', 'Thargoid Probe', 'Thargoid Probe', 'Thargoid Probe'),
(201, 'THARGOID HEART', 'Thargoid Heart', 'Thargoid Heart', 'Thargoid Heart', 'Thargoid Heart'),
(202, 'THARGOID BIOLOGICAL MATTER', 'Thargoid Biological Matter', 'Thargoid Biological Matter', 'Thargoid Biological Matter', 'Thargoid Biological Matter'),
(203, 'THARGOID TECHNOLOGY SAMPLES', 'Thargoid Technology Samples', 'Thargoid Technology Samples', 'Thargoid Technology Samples', 'Thargoid Technology Samples'),
(204, 'THARGOID RESIN', 'Thargoid Resin', 'Thargoid Resin', 'Thargoid Resin', 'Thargoid Resin'),
(205, 'THARGOID SCOUT TISSUE SAMPLE', 'Thargoid Scout Tissue Sample', 'Thargoid Scout Tissue Sample', 'Thargoid Scout Tissue Sample', 'Thargoid Scout Tissue Sample'),
(206, 'THARGOID CYCLOPS TISSUE SAMPLE', 'Thargoid Cyclops Tissue Sample', 'Thargoid Cyclops Tissue Sample', 'Thargoid Cyclops Tissue Sample', 'Thargoid Cyclops Tissue Sample'),
(207, 'THARGOID BASILISK TISSUE SAMPLE', 'Thargoid Basilisk Tissue Sample', 'Thargoid Basilisk Tissue Sample', 'Thargoid Basilisk Tissue Sample', 'Thargoid Basilisk Tissue Sample'),
(208, 'THARGOID MEDUSA TISSUE SAMPLE', 'Thargoid Medusa Tissue Sample', 'Thargoid Medusa Tissue Sample', 'Thargoid Medusa Tissue Sample', 'Thargoid Medusa Tissue Sample'),
(209, 'THARGOID HYDRA TISSUE SAMPLE', 'Thargoid Hydra Tissue Sample', 'Thargoid Hydra Tissue Sample', 'Thargoid Hydra Tissue Sample', 'Thargoid Hydra Tissue Sample'),
(210, 'RHODPLUMSITE', 'Rhodplumsite', 'Rhodplumsite', 'Rhodplumsite', 'Rhodplumsite'),
(211, 'SERENDIBITE', 'Serendibite', 'Serendibite', 'Serendibite', 'Serendibite'),
(212, 'MONAZITE', 'Monazite', 'Monazite', 'Monazite', 'Monazite'),
(213, 'MUSGRAVITE', 'Musgravite', 'Musgravite', 'Musgravite', 'Musgravite'),
(214, 'BENITOITE', 'Benitoite', 'Benitoite', 'Benitoite', 'Benitoite'),
(215, 'GRANDIDIERITE', 'Grandidierite', 'Grandidierite', 'Grandidierite', 'Grandidierite'),
(216, 'ALEXANDRITE', 'Alexandrite', 'Alexandrite', 'Alexandrite', 'Alexandrite'),
(217, 'VOID OPALS', 'Void Opals', 'Void Opals', 'Void Opals', 'Void Opals'),
(218, 'OCCUPIED CRYOPOD', 'Occupied Cryopod', 'Occupied Cryopod', 'Occupied Cryopod', 'Occupied Cryopod'),
(219, 'GUARDIAN CASKET', 'Guardian Casket', 'Guardian Casket', 'Guardian Casket', 'Guardian Casket'),
(220, 'GUARDIAN ORB', 'Guardian Orb', 'Guardian Orb', 'Guardian Orb', 'Guardian Orb'),
(221, 'GUARDIAN RELIC', 'Guardian Relic', 'Guardian Relic', 'Guardian Relic', 'Guardian Relic'),
(222, 'TRITIUM', 'Tritium', 'Tritium', 'Tritium', 'Tritium');
CREATE TABLE public_LOC_Rares (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Rares VALUES (1001, 'Lavian Brandy', 'Lavian Brandy', 'Lavian Brandy', 'Lavian Brandy', 'Lavian Brandy');
CREATE TABLE public_LOC_Category (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Category VALUES (1, 'Chemicals', 'Chemicals', 'Chemicals', 'Chemicals', 'Chemicals');
INSERT INTO public_LOC_Category VALUES (2, 'Consumer Items', 'Consumer Items', 'Consumer Items', 'Consumer Items', 'Consumer Items');
INSERT INTO public_LOC_Category VALUES (3, 'Legal Drugs', 'Legal Drugs', 'Legal Drugs', 'Legal Drugs', 'Legal Drugs');
INSERT INTO public_LOC_Category VALUES (4, 'Foods', 'Foods', 'Foods', 'Foods', 'Foods');
INSERT INTO public_LOC_Category VALUES (5, 'Industrial Materials', 'Industrial Materials', 'Industrial Materials', 'Industrial Materials', 'Industrial Materials');
INSERT INTO public_LOC_Category VALUES (6, 'Machinery', 'Machinery', 'Machinery', 'Machinery', 'Machinery');
INSERT INTO public_LOC_Category VALUES (7, 'Medicines', 'Medicines', 'Medicines', 'Medicines', 'Medicines');
INSERT INTO public_LOC_Category VALUES (8, 'Metals', 'Metals', 'Metals', 'Metals', 'Metals');
INSERT INTO public_LOC_Category VALUES (9, 'Minerals', 'Minerals', 'Minerals', 'Minerals', 'Minerals');
INSERT INTO public_LOC_Category VALUES (10, 'Salvage', 'Salvage', 'Salvage', 'Salvage', 'Salvage');
INSERT INTO public_LOC_Category VALUES (11, 'Slavery', 'Slavery', 'Slavery', 'Slavery', 'Slavery');
INSERT INTO public_LOC_Category VALUES (12, 'Technology', 'Technology', 'Technology', 'Technology', 'Technology');
INSERT INTO public_LOC_Category VALUES (13, 'Textiles', 'Textiles', 'Textiles', 'Textiles', 'Textiles');
INSERT INTO public_LOC_Category VALUES (14, 'Waste', 'Waste', 'Waste', 'Waste', 'Waste');
INSERT INTO public_LOC_Category VALUES (15, 'Weapons', 'Weapons', 'Weapons', 'Weapons', 'Weapons');
INSERT INTO public_LOC_Category VALUES (16, 'NonMarketable', 'NonMarketable', 'NonMarketable', 'NonMarketable', 'NonMarketable');
CREATE TABLE public_LOC_Economy (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Economy VALUES (0, 'NONE', 'None', 'None', 'None', 'None');
INSERT INTO public_LOC_Economy VALUES (1, 'AGRICULTURE', 'Agriculture', 'Agriculture', 'Agriculture', 'Agriculture');
INSERT INTO public_LOC_Economy VALUES (2, 'EXTRACTION', 'Extraction', 'Extraction', 'Extraction', 'Extraction');
INSERT INTO public_LOC_Economy VALUES (3, 'HIGH TECH', 'High Tech', 'High Tech', 'High Tech', 'High Tech');
INSERT INTO public_LOC_Economy VALUES (4, 'INDUSTRIAL', 'Industrial', 'Industrial', 'Industrial', 'Industrial');
INSERT INTO public_LOC_Economy VALUES (5, 'MILITARY', 'Military', 'Military', 'Military', 'Military');
INSERT INTO public_LOC_Economy VALUES (6, 'REFINERY', 'Refinery', 'Refinery', 'Refinery', 'Refinery');
INSERT INTO public_LOC_Economy VALUES (7, 'SERVICE', 'Service', 'Service', 'Service', 'Service');
INSERT INTO public_LOC_Economy VALUES (8, 'TERRAFORMING', 'Terraforming', 'Terraforming', 'Terraforming', 'Terraforming');
INSERT INTO public_LOC_Economy VALUES (9, 'TOURISM', 'Tourism', 'Tourism', 'Tourism', 'Tourism');
INSERT INTO public_LOC_Economy VALUES (10, 'COLONY', 'Colony', 'Colony', 'Colony', 'Colony');
CREATE TABLE public_LOC_Allegiance (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Allegiance VALUES (1, 'ANARCHY', 'Anarchy', 'Anarchy', 'Anarchy', 'Anarchy');
INSERT INTO public_LOC_Allegiance VALUES (2, 'EMPIRE', 'Empire', 'Empire', 'Empire', 'Empire');
INSERT INTO public_LOC_Allegiance VALUES (3, 'ALLIANCE', 'Alliance', 'Alliance', 'Alliance', 'Alliance');
INSERT INTO public_LOC_Allegiance VALUES (4, 'INDEPENDENT', 'Independent', 'Independent', 'Independent', 'Independent');
INSERT INTO public_LOC_Allegiance VALUES (5, 'FEDERATION', 'Federation', 'Federation', 'Federation', 'Federation');
INSERT INTO public_LOC_Allegiance VALUES (6, 'ENGINEER', 'Engineer', 'Engineer', 'Engineer', 'Engineer');
INSERT INTO public_LOC_Allegiance VALUES (7, 'PILOTS FEDERATION', 'Pilots Federation', 'Pilots Federation', 'Pilots Federation', 'Pilots Federation');
INSERT INTO public_LOC_Allegiance VALUES (8, 'THARGOID', 'Thargoid', 'Thargoid', 'Thargoid', 'Thargoid');
INSERT INTO public_LOC_Allegiance VALUES (9, 'GUARDIAN', 'Guardian', 'Guardian', 'Guardian', 'Guardian');
CREATE TABLE public_LOC_Elements (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Elements VALUES (1, 'Aluminium', 'Aluminium', 'Aluminium', 'Aluminium', 'Aluminium');
INSERT INTO public_LOC_Elements VALUES (2, 'Cadmium', 'Cadmium', 'Cadmium', 'Cadmium', 'Cadmium');
INSERT INTO public_LOC_Elements VALUES (3, 'Carbon', 'Carbon', 'Carbon', 'Carbon', 'Carbon');
INSERT INTO public_LOC_Elements VALUES (4, 'Chromium', 'Chromium', 'Chromium', 'Chromium', 'Chromium');
INSERT INTO public_LOC_Elements VALUES (5, 'Germanium', 'Germanium', 'Germanium', 'Germanium', 'Germanium');
INSERT INTO public_LOC_Elements VALUES (6, 'Iron', 'Iron', 'Iron', 'Iron', 'Iron');
INSERT INTO public_LOC_Elements VALUES (7, 'Manganese', 'Manganese', 'Manganese', 'Manganese', 'Manganese');
INSERT INTO public_LOC_Elements VALUES (8, 'Molybdenum', 'Molybdenum', 'Molybdenum', 'Molybdenum', 'Molybdenum');
INSERT INTO public_LOC_Elements VALUES (9, 'Nickel', 'Nickel', 'Nickel', 'Nickel', 'Nickel');
INSERT INTO public_LOC_Elements VALUES (10, 'Niobium', 'Niobium', 'Niobium', 'Niobium', 'Niobium');
INSERT INTO public_LOC_Elements VALUES (11, 'Phosphorus', 'Phosphorus', 'Phosphorus', 'Phosphorus', 'Phosphorus');
INSERT INTO public_LOC_Elements VALUES (12, 'Polonium', 'Polonium', 'Polonium', 'Polonium', 'Polonium');
INSERT INTO public_LOC_Elements VALUES (13, 'Rhenium', 'Rhenium', 'Rhenium', 'Rhenium', 'Rhenium');
INSERT INTO public_LOC_Elements VALUES (14, 'Ruthenium', 'Ruthenium', 'Ruthenium', 'Ruthenium', 'Ruthenium');
INSERT INTO public_LOC_Elements VALUES (15, 'Selenium', 'Selenium', 'Selenium', 'Selenium', 'Selenium');
INSERT INTO public_LOC_Elements VALUES (16, 'Sulphur', 'Sulphur', 'Sulphur', 'Sulphur', 'Sulphur');
INSERT INTO public_LOC_Elements VALUES (17, 'Technetium', 'Technetium', 'Technetium', 'Technetium', 'Technetium');
INSERT INTO public_LOC_Elements VALUES (18, 'Tellurium', 'Tellurium', 'Tellurium', 'Tellurium', 'Tellurium');
INSERT INTO public_LOC_Elements VALUES (19, 'Tin', 'Tin', 'Tin', 'Tin', 'Tin');
INSERT INTO public_LOC_Elements VALUES (20, 'Titanium', 'Titanium', 'Titanium', 'Titanium', 'Titanium');
INSERT INTO public_LOC_Elements VALUES (21, 'Tungsten', 'Tungsten', 'Tungsten', 'Tungsten', 'Tungsten');
INSERT INTO public_LOC_Elements VALUES (22, 'Vanadium', 'Vanadium', 'Vanadium', 'Vanadium', 'Vanadium');
INSERT INTO public_LOC_Elements VALUES (23, 'Yttrium', 'Yttrium', 'Yttrium', 'Yttrium', 'Yttrium');
INSERT INTO public_LOC_Elements VALUES (24, 'Zinc', 'Zinc', 'Zinc', 'Zinc', 'Zinc');
INSERT INTO public_LOC_Elements VALUES (25, 'Zirconium', 'Zirconium', 'Zirconium', 'Zirconium', 'Zirconium');
INSERT INTO public_LOC_Elements VALUES (26, 'Antimony', 'Antimony', 'Antimony', 'Antimony', 'Antimony');
CREATE TABLE public_LOC_StarTypes (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_StarTypes VALUES (1, 'O (Blue-White) Star', 'O (Blue-White) Star', 'O (Blue-White) Star', 'O (Blue-White) Star', 'O (Blue-White) Star');
INSERT INTO public_LOC_StarTypes VALUES (2, 'B (Blue-White) Star', 'B (Blue-White) Star', 'B (Blue-White) Star', 'B (Blue-White) Star', 'B (Blue-White) Star');
INSERT INTO public_LOC_StarTypes VALUES (3, 'A (Blue-White) Star', 'A (Blue-White) Star', 'A (Blue-White) Star', 'A (Blue-White) Star', 'A (Blue-White) Star');
INSERT INTO public_LOC_StarTypes VALUES (4, 'F (White) Star', 'F (White) Star', 'F (White) Star', 'F (White) Star', 'F (White) Star');
INSERT INTO public_LOC_StarTypes VALUES (5, 'G (White-Yellow) Star', 'G (White-Yellow) Star', 'G (White-Yellow) Star', 'G (White-Yellow) Star', 'G (White-Yellow) Star');
INSERT INTO public_LOC_StarTypes VALUES (6, 'K (Yellow-Orange) Star', 'K (Yellow-Orange) Star', 'K (Yellow-Orange) Star', 'K (Yellow-Orange) Star', 'K (Yellow-Orange) Star');
INSERT INTO public_LOC_StarTypes VALUES (7, 'M (Red dwarf) Star', 'M (Red dwarf) Star', 'M (Red dwarf) Star', 'M (Red dwarf) Star', 'M (Red dwarf) Star');
INSERT INTO public_LOC_StarTypes VALUES (8, 'Neutron Star', 'Neutron Star', 'Neutron Star', 'Neutron Star', 'Neutron Star');
INSERT INTO public_LOC_StarTypes VALUES (9, 'Black Hole', 'Black Hole', 'Black Hole', 'Black Hole', 'Black Hole');
CREATE TABLE public_LOC_Atmospheres (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Atmospheres VALUES (1, 'No atmosphere', 'No atmosphere', 'No atmosphere', 'No atmosphere', 'No atmosphere');
INSERT INTO public_LOC_Atmospheres VALUES (2, 'Thin carbon dioxide', 'Thin carbon dioxide', 'Thin carbon dioxide', 'Thin carbon dioxide', 'Thin carbon dioxide');
INSERT INTO public_LOC_Atmospheres VALUES (3, 'Thin ammonia', 'Thin ammonia', 'Thin ammonia', 'Thin ammonia', 'Thin ammonia');
INSERT INTO public_LOC_Atmospheres VALUES (4, 'Thin water', 'Thin water', 'Thin water', 'Thin water', 'Thin water');
INSERT INTO public_LOC_Atmospheres VALUES (5, 'Nitrogen', 'Nitrogen', 'Nitrogen', 'Nitrogen', 'Nitrogen');
INSERT INTO public_LOC_Atmospheres VALUES (6, 'Suitable for water-based life', 'Suitable for water-based life', 'Suitable for water-based life', 'Suitable for water-based life', 'Suitable for water-based life');
CREATE TABLE public_LOC_Volcanism (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Volcanism VALUES (1, 'No volcanism', 'No volcanism', 'No volcanism', 'No volcanism', 'No volcanism');
INSERT INTO public_LOC_Volcanism VALUES (2, 'Minor water magma', 'Minor water magma', 'Minor water magma', 'Minor water magma', 'Minor water magma');
INSERT INTO public_LOC_Volcanism VALUES (3, 'Minor silicate vapour geysers', 'Minor silicate vapour geysers', 'Minor silicate vapour geysers', 'Minor silicate vapour geysers', 'Minor silicate vapour geysers');
INSERT INTO public_LOC_Volcanism VALUES (4, 'Major rocky magma', 'Major rocky magma', 'Major rocky magma', 'Major rocky magma', 'Major rocky magma');
CREATE TABLE public_LOC_PlanetClass (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_PlanetClass VALUES (1, 'Metal rich body', 'Metal rich body', 'Metal rich body', 'Metal rich body', 'Metal rich body');
INSERT INTO public_LOC_PlanetClass VALUES (2, 'High metal content body', 'High metal content body', 'High metal content body', 'High metal content body', 'High metal content body');
INSERT INTO public_LOC_PlanetClass VALUES (3, 'Rocky body', 'Rocky body', 'Rocky body', 'Rocky body', 'Rocky body');
INSERT INTO public_LOC_PlanetClass VALUES (4, 'Icy body', 'Icy body', 'Icy body', 'Icy body', 'Icy body');
INSERT INTO public_LOC_PlanetClass VALUES (5, 'Rocky ice body', 'Rocky ice body', 'Rocky ice body', 'Rocky ice body', 'Rocky ice body');
INSERT INTO public_LOC_PlanetClass VALUES (6, 'Earthlike body', 'Earthlike body', 'Earthlike body', 'Earthlike body', 'Earthlike body');
INSERT INTO public_LOC_PlanetClass VALUES (7, 'Water world', 'Water world', 'Water world', 'Water world', 'Water world');
INSERT INTO public_LOC_PlanetClass VALUES (8, 'Ammonia world', 'Ammonia world', 'Ammonia world', 'Ammonia world', 'Ammonia world');
INSERT INTO public_LOC_PlanetClass VALUES (9, 'Gas giant with water based life', 'Gas giant with water based life', 'Gas giant with water based life', 'Gas giant with water based life', 'Gas giant with water based life');
INSERT INTO public_LOC_PlanetClass VALUES (10, 'Sudarsky class I gas giant', 'Sudarsky class I gas giant', 'Sudarsky class I gas giant', 'Sudarsky class I gas giant', 'Sudarsky class I gas giant');
CREATE TABLE public_LOC_Materials (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Materials VALUES (1, 'Iron', 'Iron', 'Iron', 'Iron', 'Iron');
INSERT INTO public_LOC_Materials VALUES (2, 'Nickel', 'Nickel', 'Nickel', 'Nickel', 'Nickel');
INSERT INTO public_LOC_Materials VALUES (3, 'Carbon', 'Carbon', 'Carbon', 'Carbon', 'Carbon');
INSERT INTO public_LOC_Materials VALUES (4, 'Conductive Components', 'Conductive Components', 'Conductive Components', 'Conductive Components', 'Conductive Components');
INSERT INTO public_LOC_Materials VALUES (5, 'Anomalous Bulk Scan Data', 'Anomalous Bulk Scan Data', 'Anomalous Bulk Scan Data', 'Anomalous Bulk Scan Data', 'Anomalous Bulk Scan Data');
CREATE TABLE public_LOC_FactionStates (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_FactionStates VALUES (1, 'None', 'None', 'None', 'None', 'None');
INSERT INTO public_LOC_FactionStates VALUES (2, 'Boom', 'Boom', 'Boom', 'Boom', 'Boom');
INSERT INTO public_LOC_FactionStates VALUES (3, 'Bust', 'Bust', 'Bust', 'Bust', 'Bust');
INSERT INTO public_LOC_FactionStates VALUES (4, 'Civil War', 'Civil War', 'Civil War', 'Civil War', 'Civil War');
INSERT INTO public_LOC_FactionStates VALUES (5, 'Election', 'Election', 'Election', 'Election', 'Election');
INSERT INTO public_LOC_FactionStates VALUES (6, 'Expansion', 'Expansion', 'Expansion', 'Expansion', 'Expansion');
INSERT INTO public_LOC_FactionStates VALUES (7, 'War', 'War', 'War', 'War', 'War');
INSERT INTO public_LOC_FactionStates VALUES (8, 'Civil Unrest', 'Civil Unrest', 'Civil Unrest', 'Civil Unrest', 'Civil Unrest');
CREATE TABLE public_LOC_SecurityStates (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_SecurityStates VALUES (1, 'Anarchy', 'Anarchy', 'Anarchy', 'Anarchy', 'Anarchy');
INSERT INTO public_LOC_SecurityStates VALUES (2, 'Low', 'Low', 'Low', 'Low', 'Low');
INSERT INTO public_LOC_SecurityStates VALUES (3, 'Medium', 'Medium', 'Medium', 'Medium', 'Medium');
INSERT INTO public_LOC_SecurityStates VALUES (4, 'High', 'High', 'High', 'High', 'High');
CREATE TABLE public_LOC_Stations (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
INSERT INTO public_LOC_Stations VALUES (1, 'CORIOLIS STARPORT', 'CORIOLIS STARPORT', 'CORIOLIS STARPORT', 'CORIOLIS STARPORT', 'CORIOLIS STARPORT');
INSERT INTO public_LOC_Stations VALUES (2, 'ORBIS STARPORT', 'ORBIS STARPORT', 'ORBIS STARPORT', 'ORBIS STARPORT', 'ORBIS STARPORT');
INSERT INTO public_LOC_Stations VALUES (3, 'OCELLUS STARPORT', 'OCELLUS STARPORT', 'OCELLUS STARPORT', 'OCELLUS STARPORT', 'OCELLUS STARPORT');
INSERT INTO public_LOC_Stations VALUES (4, 'ORBIS STATION', 'ORBIS STATION', 'ORBIS STATION', 'ORBIS STATION', 'ORBIS STATION');
INSERT INTO public_LOC_Stations VALUES (5, 'OUTPOST', 'OUTPOST', 'OUTPOST', 'OUTPOST', 'OUTPOST');
INSERT INTO public_LOC_Stations VALUES (6, 'CIVILIAN OUTPOST', 'CIVILIAN OUTPOST', 'CIVILIAN OUTPOST', 'CIVILIAN OUTPOST', 'CIVILIAN OUTPOST');
INSERT INTO public_LOC_Stations VALUES (7, 'COMMERCIAL OUTPOST', 'COMMERCIAL OUTPOST', 'COMMERCIAL OUTPOST', 'COMMERCIAL OUTPOST', 'COMMERCIAL OUTPOST');
INSERT INTO public_LOC_Stations VALUES (8, 'INDUSTRIAL OUTPOST', 'INDUSTRIAL OUTPOST', 'INDUSTRIAL OUTPOST', 'INDUSTRIAL OUTPOST', 'INDUSTRIAL OUTPOST');
INSERT INTO public_LOC_Stations VALUES (9, 'MILITARY OUTPOST', 'MILITARY OUTPOST', 'MILITARY OUTPOST', 'MILITARY OUTPOST', 'MILITARY OUTPOST');
INSERT INTO public_LOC_Stations VALUES (10, 'DAMAGED CORIOLIS', 'DAMAGED CORIOLIS', 'DAMAGED CORIOLIS', 'DAMAGED CORIOLIS', 'DAMAGED CORIOLIS');
INSERT INTO public_LOC_Stations VALUES (11, 'DAMAGED ORBIS', 'DAMAGED ORBIS', 'DAMAGED ORBIS', 'DAMAGED ORBIS', 'DAMAGED ORBIS');
INSERT INTO public_LOC_Stations VALUES (12, 'DAMAGED OUTPOST', 'DAMAGED OUTPOST', 'DAMAGED OUTPOST', 'DAMAGED OUTPOST', 'DAMAGED OUTPOST');
INSERT INTO public_LOC_Stations VALUES (13, 'PLANETARY PORT', 'PLANETARY PORT', 'PLANETARY PORT', 'PLANETARY PORT', 'PLANETARY PORT');
INSERT INTO public_LOC_Stations VALUES (14, 'PLANETARY OUTPOST', 'PLANETARY OUTPOST', 'PLANETARY OUTPOST', 'PLANETARY OUTPOST', 'PLANETARY OUTPOST');
INSERT INTO public_LOC_Stations VALUES (15, 'ENGINEER BASE', 'ENGINEER BASE', 'ENGINEER BASE', 'ENGINEER BASE', 'ENGINEER BASE');
INSERT INTO public_LOC_Stations VALUES (16, 'ASTEROID BASE', 'ASTEROID BASE', 'ASTEROID BASE', 'ASTEROID BASE', 'ASTEROID BASE');
INSERT INTO public_LOC_Stations VALUES (17, 'MEGA SHIP', 'MEGA SHIP', 'MEGA SHIP', 'MEGA SHIP', 'MEGA SHIP');
INSERT INTO public_LOC_Stations VALUES (18, 'ABANDONED CORIOLIS', 'ABANDONED CORIOLIS', 'ABANDONED CORIOLIS', 'ABANDONED CORIOLIS', 'ABANDONED CORIOLIS');
INSERT INTO public_LOC_Stations VALUES (19, 'BERNAL SPHERE', 'BERNAL SPHERE', 'BERNAL SPHERE', 'BERNAL SPHERE', 'BERNAL SPHERE');
INSERT INTO public_LOC_Stations VALUES (20, 'FLEET CARRIER', 'FLEET CARRIER', 'FLEET CARRIER', 'FLEET CARRIER', 'FLEET CARRIER');
INSERT INTO public_LOC_Stations VALUES (21, 'SETTLEMENT SMALL PADS', 'SETTLEMENT SMALL PADS', 'SETTLEMENT SMALL PADS', 'SETTLEMENT SMALL PADS', 'SETTLEMENT SMALL PADS');
INSERT INTO public_LOC_Stations VALUES (22, 'SETTLEMENT MEDIUM PADS', 'SETTLEMENT MEDIUM PADS', 'SETTLEMENT MEDIUM PADS', 'SETTLEMENT MEDIUM PADS', 'SETTLEMENT MEDIUM PADS');
INSERT INTO public_LOC_Stations VALUES (23, 'SETTLEMENT LARGE PADS', 'SETTLEMENT LARGE PADS', 'SETTLEMENT LARGE PADS', 'SETTLEMENT LARGE PADS', 'SETTLEMENT LARGE PADS');
CREATE TABLE public_LOC_Interface (`ID` INTEGER PRIMARY KEY, `English` TEXT, `German` TEXT, `French` TEXT, `Russian` TEXT, `Spanish` TEXT);
CREATE TABLE public_LOC_FactionRanks (`ID` INTEGER PRIMARY KEY, `Level_English` TEXT, `Empire_English` TEXT, `Federation_English` TEXT, `Level_German` TEXT, `Empire_German` TEXT, `Federation_German` TEXT, `Level_French` TEXT, `Empire_French` TEXT, `Federation_French` TEXT, `Level_Russian` TEXT, `Empire_Russian` TEXT, `Federation_Russian` TEXT, `Level_Spanish` TEXT, `Empire_Spanish` TEXT, `Federation_Spanish` TEXT);
INSERT INTO public_LOC_FactionRanks VALUES (0, '0', 'NONE', 'NONE', '0', 'None', 'None', '0', 'None', 'None', '0', 'None', 'None', '0', 'None', 'None');
INSERT INTO public_LOC_FactionRanks VALUES (1, '1', 'OUTSIDER', 'RECRUIT', '1', 'Outsider', 'Recruit', '1', 'Outsider', 'Recruit', '1', 'Outsider', 'Recruit', '1', 'Outsider', 'Recruit');
INSERT INTO public_LOC_FactionRanks VALUES (2, '2', 'SERF', 'CADET', '2', 'Serf', 'Cadet', '2', 'Serf', 'Cadet', '2', 'Serf', 'Cadet', '2', 'Serf', 'Cadet');
INSERT INTO public_LOC_FactionRanks VALUES (3, '3', 'MASTER', 'MIDSHIPMAN', '3', 'Master', 'Midshipman', '3', 'Master', 'Midshipman', '3', 'Master', 'Midshipman', '3', 'Master', 'Midshipman');
INSERT INTO public_LOC_FactionRanks VALUES (4, '4', 'SQUIRE', 'PETTY OFFICER', '4', 'Squire', 'Petty Officer', '4', 'Squire', 'Petty Officer', '4', 'Squire', 'Petty Officer', '4', 'Squire', 'Petty Officer');
INSERT INTO public_LOC_FactionRanks VALUES (5, '5', 'KNIGHT', 'CHIEF PETTY OFFICER', '5', 'Knight', 'Chief Petty Officer', '5', 'Knight', 'Chief Petty Officer', '5', 'Knight', 'Chief Petty Officer', '5', 'Knight', 'Chief Petty Officer');
INSERT INTO public_LOC_FactionRanks VALUES (6, '6', 'LORD', 'WARRANT OFFICER', '6', 'Lord', 'Warrant Officer', '6', 'Lord', 'Warrant Officer', '6', 'Lord', 'Warrant Officer', '6', 'Lord', 'Warrant Officer');
INSERT INTO public_LOC_FactionRanks VALUES (7, '7', 'BARON', 'ENSIGN', '7', 'Baron', 'Ensign', '7', 'Baron', 'Ensign', '7', 'Baron', 'Ensign', '7', 'Baron', 'Ensign');
INSERT INTO public_LOC_FactionRanks VALUES (8, '8', 'VISCOUNT', 'LIEUTENANT', '8', 'Viscount', 'Lieutenant', '8', 'Viscount', 'Lieutenant', '8', 'Viscount', 'Lieutenant', '8', 'Viscount', 'Lieutenant');
INSERT INTO public_LOC_FactionRanks VALUES (9, '9', 'COUNT', 'LIEUTENANT COMMANDER', '9', 'Count', 'Lieutenant Commander', '9', 'Count', 'Lieutenant Commander', '9', 'Count', 'Lieutenant Commander', '9', 'Count', 'Lieutenant Commander');
INSERT INTO public_LOC_FactionRanks VALUES (10, '10', 'EARL', 'POST COMMANDER', '10', 'Earl', 'Post Commander', '10', 'Earl', 'Post Commander', '10', 'Earl', 'Post Commander', '10', 'Earl', 'Post Commander');
INSERT INTO public_LOC_FactionRanks VALUES (11, '11', 'MARQUIS', 'POST CAPTAIN', '11', 'Marquis', 'Post Captain', '11', 'Marquis', 'Post Captain', '11', 'Marquis', 'Post Captain', '11', 'Marquis', 'Post Captain');
INSERT INTO public_LOC_FactionRanks VALUES (12, '12', 'DUKE', 'REAR ADMIRAL', '12', 'Duke', 'Rear Admiral', '12', 'Duke', 'Rear Admiral', '12', 'Duke', 'Rear Admiral', '12', 'Duke', 'Rear Admiral');
INSERT INTO public_LOC_FactionRanks VALUES (13, '13', 'PRINCE', 'VICE ADMIRAL', '13', 'Prince', 'Vice Admiral', '13', 'Prince', 'Vice Admiral', '13', 'Prince', 'Vice Admiral', '13', 'Prince', 'Vice Admiral');
INSERT INTO public_LOC_FactionRanks VALUES (14, '14', 'KING', 'ADMIRAL', '14', 'King', 'Admiral', '14', 'King', 'Admiral', '14', 'King', 'Admiral', '14', 'King', 'Admiral');
CREATE TABLE public_LOC_RoleRanks (`ID` INTEGER PRIMARY KEY, `Combat_English` TEXT, `Trade_English` TEXT, `Explore_English` TEXT, `Combat_German` TEXT, `Trade_German` TEXT, `Explore_German` TEXT, `Combat_French` TEXT, `Trade_French` TEXT, `Explore_French` TEXT, `Combat_Russian` TEXT, `Trade_Russian` TEXT, `Explore_Russian` TEXT, `Combat_Spanish` TEXT, `Trade_Spanish` TEXT, `Explore_Spanish` TEXT);
INSERT INTO public_LOC_RoleRanks VALUES (1, 'HARMLESS', 'PENNILESS', 'AIMLESS', 'Harmless', 'Penniless', 'Aimless', 'Harmless', 'Penniless', 'Aimless', 'Harmless', 'Penniless', 'Aimless', 'Harmless', 'Penniless', 'Aimless');
INSERT INTO public_LOC_RoleRanks VALUES (2, 'MOSTLY HARMLESS', 'MOSTLY PENNILESS', 'MOSTLY AIMLESS', 'Mostly Harmless', 'Mostly Penniless', 'Mostly Aimless', 'Mostly Harmless', 'Mostly Penniless', 'Mostly Aimless', 'Mostly Harmless', 'Mostly Penniless', 'Mostly Aimless', 'Mostly Harmless', 'Mostly Penniless', 'Mostly Aimless');
INSERT INTO public_LOC_RoleRanks VALUES (3, 'NOVICE', 'PEDDLER', 'SCOUT', 'Novice', 'Peddler', 'Scout', 'Novice', 'Peddler', 'Scout', 'Novice', 'Peddler', 'Scout', 'Novice', 'Peddler', 'Scout');
INSERT INTO public_LOC_RoleRanks VALUES (4, 'COMPETENT', 'DEALER', 'SURVEYOR', 'Competent', 'Dealer', 'Surveyor', 'Competent', 'Dealer', 'Surveyor', 'Competent', 'Dealer', 'Surveyor', 'Competent', 'Dealer', 'Surveyor');
INSERT INTO public_LOC_RoleRanks VALUES (5, 'EXPERT', 'MERCHANT', 'TRAILBLAZER', 'Expert', 'Merchant', 'Trailblazer', 'Expert', 'Merchant', 'Trailblazer', 'Expert', 'Merchant', 'Trailblazer', 'Expert', 'Merchant', 'Trailblazer');
INSERT INTO public_LOC_RoleRanks VALUES (6, 'MASTER', 'BROKER', 'PATHFINDER', 'Master', 'Broker', 'Pathfinder', 'Master', 'Broker', 'Pathfinder', 'Master', 'Broker', 'Pathfinder', 'Master', 'Broker', 'Pathfinder');
INSERT INTO public_LOC_RoleRanks VALUES (7, 'DANGEROUS', 'ENTREPRENEUR', 'RANGER', 'Dangerous', 'Entrepreneur', 'Ranger', 'Dangerous', 'Entrepreneur', 'Ranger', 'Dangerous', 'Entrepreneur', 'Ranger', 'Dangerous', 'Entrepreneur', 'Ranger');
INSERT INTO public_LOC_RoleRanks VALUES (8, 'DEADLY', 'TYCOON', 'PIONEER', 'Deadly', 'Tycoon', 'Pioneer', 'Deadly', 'Tycoon', 'Pioneer', 'Deadly', 'Tycoon', 'Pioneer', 'Deadly', 'Tycoon', 'Pioneer');
INSERT INTO public_LOC_RoleRanks VALUES (9, 'ELITE', 'ELITE', 'ELITE', 'Elite', 'Elite', 'Elite', 'Elite', 'Elite', 'Elite', 'Elite', 'Elite', 'Elite', 'Elite', 'Elite', 'Elite');
