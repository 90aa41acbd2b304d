Imports System.IO

Partial Module MD_VELRELIN_Subs

    ''' <summary>
    ''' Fills the shared image slots for ship states, station types, allegiances and points of
    ''' interest. Code elsewhere looks these images up by array index, so the order of assignments
    ''' here is the mapping. That order must match between the Try block and the Catch block.
    ''' Calling this again replaces every slot with new Image objects, and the old ones are not
    ''' disposed here.
    ''' </summary>
    Public Sub GFX_Loader()

        ' The images load as one set and no single file is retried. If any read or decode throws,
        ' the Catch block reloads everything from the start, replacing images this block already
        ' assigned.
        Try
            ' ReadAllBytes has closed the file by the time it returns, so the image does not hold
            ' the file open. GDI+ needs the source stream for the whole life of the image, so each
            ' MemoryStream is left undisposed and stays reachable through its image.
            GFX_ShipState_Flight = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\Flight.gif")))
            ' Each statement reads the whole file into memory and decodes it from there. A missing
            ' file makes ReadAllBytes throw FileNotFoundException, and data that is not a valid
            ' image makes Image.FromStream throw ArgumentException; either one jumps straight to
            ' the Catch block.
            GFX_ShipState_SuperCruise = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\SuperCruise.gif")))
            ' The fields are assigned one at a time. After a failure, the fields above already
            ' hold their new images, while this one and those below keep whatever they held before
            ' the call, until the Catch block replaces them.
            GFX_ShipState_Planet = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\Planet.gif")))

            ' SRV is the only ship state read from the Ships folder and the only one stored as
            ' PNG; the other eight are GIF files under Gifs.
            GFX_ShipState_SRV = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Ships\SRV.png")))
            GFX_ShipState_FSD = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\FSD.gif")))
            GFX_ShipState_ChargingFSD = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\ChargingFSD.gif")))
            ' The location state reuses POI_Beacon.gif, the same file loaded into
            ' GFX_Locations(10). Each read builds its own Image object, so this field and that
            ' slot never share one image.
            GFX_ShipState_Location = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_Beacon.gif")))
            GFX_ShipState_Land = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\Landing.gif")))
            ' Launch is the ninth and last ship-state field. All nine are plain fields rather than
            ' array slots, so they need no ReDim and keep their names whatever the array bounds
            ' are.
            GFX_ShipState_Launch = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\Launch.gif")))

            ' ReDim without Preserve drops any earlier array. AzType is the upper bound, not the
            ' count. Indices 0 to 23 are written below, so AzType must be at least 23. A bound
            ' above 23 leaves the extra slots as Nothing. A smaller bound throws
            ' IndexOutOfRangeException here, then again in the Catch block, and from there it
            ' reaches the caller.
            ReDim GFX_StationTypes(AzType)
            ' Slot 0 here is read from disk. Slot 0 of the allegiance and location arrays comes
            ' from embedded resources instead. So if this file is missing, both branches fail.
            GFX_StationTypes(0) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\UnknownStation.gif")))
            ' Several station types reuse one picture file, such as Outpost.png for seven slots.
            ' Each slot still gets its own Image object, so disposing one slot does not affect
            ' another.
            GFX_StationTypes(1) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Coriolis.png")))
            ' Orbis.png fills slots 2, 4 and 11, so those three station types look the same
            ' wherever the array is indexed.
            GFX_StationTypes(2) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Orbis.png")))
            ' Ocellus.png appears at slots 3 and 19.
            GFX_StationTypes(3) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Ocellus.png")))
            GFX_StationTypes(4) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Orbis.png")))
            ' Slots 5 to 9, 12 and 15 are the Outpost slots. Swapping that picture means replacing
            ' one file; giving one of these types its own picture means changing its path both
            ' here and in the Catch block.
            GFX_StationTypes(5) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Outpost.png")))
            GFX_StationTypes(6) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Outpost.png")))
            GFX_StationTypes(7) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Outpost.png")))
            GFX_StationTypes(8) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Outpost.png")))
            GFX_StationTypes(9) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Outpost.png")))
            ' Coriolis.png fills this slot as well as slots 1 and 18.
            GFX_StationTypes(10) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Coriolis.png")))
            GFX_StationTypes(11) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Orbis.png")))
            GFX_StationTypes(12) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Outpost.png")))
            ' This file name is in lower case, unlike the others, so on a case-sensitive file
            ' system it must match the file on disk exactly.
            GFX_StationTypes(13) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\surface_port.png")))
            ' Settlement.png fills slot 14 and slots 21 to 23.
            GFX_StationTypes(14) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Settlement.png")))
            GFX_StationTypes(15) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Outpost.png")))
            ' Asteroid_Station.png, Mega_Ship.png and FleetCarrier.png, at slots 16, 17 and 20,
            ' are each used only once in the array.
            GFX_StationTypes(16) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Asteroid_Station.png")))
            GFX_StationTypes(17) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Mega_Ship.png")))
            GFX_StationTypes(18) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Coriolis.png")))
            GFX_StationTypes(19) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Ocellus.png")))
            GFX_StationTypes(20) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\FleetCarrier.png")))
            GFX_StationTypes(21) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Settlement.png")))
            GFX_StationTypes(22) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Settlement.png")))
            GFX_StationTypes(23) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Stations\Settlement.png")))

            ' Indices 0 to 9 are written, so AzAllegiance must be at least 9. GFX_AllegianceTypes
            ' and ICO_AllegianceTypes share this bound and the same index order.
            ReDim GFX_AllegianceTypes(AzAllegiance)
            ' Slot 0 comes from embedded resources, so it never depends on the GFX folder.
            GFX_AllegianceTypes(0) = My.Resources.ICO_Minus_off
            ' Slots 1 to 9 each read a large picture here, and ICO_AllegianceTypes below reads the
            ' matching _Icon file for the same index.
            GFX_AllegianceTypes(1) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Anarchy.png")))
            GFX_AllegianceTypes(2) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Empire.png")))
            GFX_AllegianceTypes(3) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Alliance.png")))
            GFX_AllegianceTypes(4) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Independent.png")))
            GFX_AllegianceTypes(5) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Federation.png")))
            ' Slot 6 reads Engineer_Icon.png, the same file that ICO_AllegianceTypes(6) uses. For
            ' this index the picture and the icon come from one file, while every other index from
            ' 1 to 9 uses two.
            GFX_AllegianceTypes(6) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Engineer_Icon.png")))
            GFX_AllegianceTypes(7) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\PilotsFederation.png")))
            GFX_AllegianceTypes(8) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Thargoid.png")))
            ' Indices above 9, up to AzAllegiance, get no picture in either allegiance array and
            ' stay Nothing.
            GFX_AllegianceTypes(9) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Guardian.png")))

            ' The array is re-created without Preserve, like the others, so an icon array from an
            ' earlier call is dropped whole before any new icon is loaded.
            ReDim ICO_AllegianceTypes(AzAllegiance)
            ' Slot 0 takes the same resource as GFX_AllegianceTypes(0), so index 0 shows one
            ' placeholder in both allegiance arrays.
            ICO_AllegianceTypes(0) = My.Resources.ICO_Minus_off
            ICO_AllegianceTypes(1) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Anarchy_Icon.png")))
            ICO_AllegianceTypes(2) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Empire_Icon.png")))
            ICO_AllegianceTypes(3) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Alliance_Icon.png")))
            ICO_AllegianceTypes(4) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Independent_Icon.png")))
            ICO_AllegianceTypes(5) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Federation_Icon.png")))
            ICO_AllegianceTypes(6) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Engineer_Icon.png")))
            ICO_AllegianceTypes(7) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\PilotsFederation_Icon.png")))
            ICO_AllegianceTypes(8) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Thargoid_Icon.png")))
            ' After this line the two allegiance arrays match slot for slot from 0 to 9.
            ICO_AllegianceTypes(9) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Allegiances\Guardian_Icon.png")))

            ' The three point-of-interest arrays use a fixed upper bound of 12, giving 13 entries,
            ' not a shared constant. Adding a kind means changing all three ReDims in both
            ' branches and filling the same index in each array.
            ReDim GFX_Locations(12)
            ' Each ReDim discards the earlier array, so after these three lines all 39 location
            ' slots (3 arrays of 13) are Nothing until filled below.
            ReDim ICO_Locations(12)
            ReDim ICO_Locations_Shadow(12)

            ' Indices line up across GFX_Locations, ICO_Locations and ICO_Locations_Shadow, so one
            ' index picks the animated picture, the map icon and its shadow for the same entry.
            GFX_Locations(0) = My.Resources.Unknown
            ' Indices 1 to 12 read animated GIFs from the Gifs folder; index 0 is the only one
            ' taken from resources.
            GFX_Locations(1) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_GuardianRuins.gif")))
            GFX_Locations(2) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_Cache.gif")))
            GFX_Locations(3) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_INRABase.gif")))
            GFX_Locations(4) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_Geological.gif")))
            GFX_Locations(5) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_Life.gif")))
            GFX_Locations(6) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_Thargoid.gif")))
            GFX_Locations(7) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_ResourceSite.gif")))
            GFX_Locations(8) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_CombatZone.gif")))
            GFX_Locations(9) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_CrashSite.gif")))
            ' Index 10 is POI_Beacon.gif here but Landmark.png and Landmark_Shadow.png in the two
            ' icon arrays. The file names differ, so only the index ties the three together.
            GFX_Locations(10) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_Beacon.gif")))
            GFX_Locations(11) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_Waypoint.gif")))
            ' Index 12 pairs POI_Tourist.gif with TouristBeacon.png and its shadow file, another
            ' case where only the index links the names.
            GFX_Locations(12) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Gifs\POI_Tourist.gif")))

            ' The icon array starts from the same Unknown resource as GFX_Locations(0).
            ICO_Locations(0) = My.Resources.Unknown
            ' The map icons are PNG files under Map. For indices 1 to 9 and 11 their names equal
            ' the GIF names without the POI_ prefix.
            ICO_Locations(1) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\GuardianRuins.png")))
            ICO_Locations(2) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Cache.png")))
            ICO_Locations(3) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\INRABase.png")))
            ICO_Locations(4) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Geological.png")))
            ICO_Locations(5) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Life.png")))
            ICO_Locations(6) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Thargoid.png")))
            ICO_Locations(7) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\ResourceSite.png")))
            ICO_Locations(8) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\CombatZone.png")))
            ICO_Locations(9) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\CrashSite.png")))
            ICO_Locations(10) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Landmark.png")))
            ICO_Locations(11) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Waypoint.png")))
            ICO_Locations(12) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\TouristBeacon.png")))

            ' Slot 0 of the shadow array uses the Unknown_on resource, while the other two
            ' location arrays use Unknown.
            ICO_Locations_Shadow(0) = My.Resources.Unknown_on
            ' Each shadow file name is the icon file name with _Shadow added before .png, index
            ' for index.
            ICO_Locations_Shadow(1) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\GuardianRuins_Shadow.png")))
            ICO_Locations_Shadow(2) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Cache_Shadow.png")))
            ICO_Locations_Shadow(3) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\INRABase_Shadow.png")))
            ICO_Locations_Shadow(4) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Geological_Shadow.png")))
            ICO_Locations_Shadow(5) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Life_Shadow.png")))
            ICO_Locations_Shadow(6) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Thargoid_Shadow.png")))
            ICO_Locations_Shadow(7) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\ResourceSite_Shadow.png")))
            ICO_Locations_Shadow(8) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\CombatZone_Shadow.png")))
            ICO_Locations_Shadow(9) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\CrashSite_Shadow.png")))
            ICO_Locations_Shadow(10) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Landmark_Shadow.png")))
            ICO_Locations_Shadow(11) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\Waypoint_Shadow.png")))
            ' This is the last statement of the Try block. Once it runs without throwing, the
            ' Catch block is skipped, and since ReadAllBytes closed every file, no GFX file is
            ' left open.
            ICO_Locations_Shadow(12) = Image.FromStream(New MemoryStream(System.IO.File.ReadAllBytes(AppPath & "\GFX\Map\TouristBeacon_Shadow.png")))

        Catch ex As Exception

            ' This fallback loads the same files with Image.FromFile, which keeps each file open
            ' until its image is disposed. This block has no handler of its own, so a missing or
            ' unreadable file here ends the call with an exception for the caller. When that
            ' happens, the ship-state fields not yet reached keep the values the Try block left.
            ' Arrays already redimensioned here hold Nothing in slots not yet reached.
            GFX_ShipState_Flight = Image.FromFile((AppPath & "\GFX\Gifs\Flight.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' The Replace turns every backslash in the whole path, AppPath included, into the
            ' platform separator. On Windows it changes nothing; where the separator is '/',
            ' "\GFX\Gifs\Flight.gif" becomes "/GFX/Gifs/Flight.gif".
            GFX_ShipState_SuperCruise = Image.FromFile((AppPath & "\GFX\Gifs\SuperCruise.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' Image.FromFile throws FileNotFoundException for a missing file and
            ' OutOfMemoryException for a file it cannot decode; either one leaves this block at
            ' once.
            GFX_ShipState_Planet = Image.FromFile((AppPath & "\GFX\Gifs\Planet.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' As in the Try block, SRV is read as a PNG from the Ships folder.
            GFX_ShipState_SRV = Image.FromFile((AppPath & "\GFX\Ships\SRV.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_ShipState_FSD = Image.FromFile((AppPath & "\GFX\Gifs\FSD.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_ShipState_ChargingFSD = Image.FromFile((AppPath & "\GFX\Gifs\ChargingFSD.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' POI_Beacon.gif is opened here and again for GFX_Locations(10), and both images keep
            ' that file open for as long as they live.
            GFX_ShipState_Location = Image.FromFile((AppPath & "\GFX\Gifs\POI_Beacon.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_ShipState_Land = Image.FromFile((AppPath & "\GFX\Gifs\Landing.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_ShipState_Launch = Image.FromFile((AppPath & "\GFX\Gifs\Launch.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))

            ' The bounds and index order must be exactly the same as in the Try block. The array
            ' is re-created here, so entries filled before the failure are discarded and loaded
            ' again.
            ReDim GFX_StationTypes(AzType)
            GFX_StationTypes(0) = Image.FromFile((AppPath & "\GFX\Gifs\UnknownStation.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(1) = Image.FromFile((AppPath & "\GFX\Stations\Coriolis.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(2) = Image.FromFile((AppPath & "\GFX\Stations\Orbis.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(3) = Image.FromFile((AppPath & "\GFX\Stations\Ocellus.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(4) = Image.FromFile((AppPath & "\GFX\Stations\Orbis.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' In this branch Outpost.png is opened seven times, once per Outpost slot, and every
            ' one of those images keeps the file open.
            GFX_StationTypes(5) = Image.FromFile((AppPath & "\GFX\Stations\Outpost.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(6) = Image.FromFile((AppPath & "\GFX\Stations\Outpost.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(7) = Image.FromFile((AppPath & "\GFX\Stations\Outpost.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(8) = Image.FromFile((AppPath & "\GFX\Stations\Outpost.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(9) = Image.FromFile((AppPath & "\GFX\Stations\Outpost.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(10) = Image.FromFile((AppPath & "\GFX\Stations\Coriolis.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(11) = Image.FromFile((AppPath & "\GFX\Stations\Orbis.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(12) = Image.FromFile((AppPath & "\GFX\Stations\Outpost.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' The lower-case name must match the file on disk here too, on the same terms as in
            ' the Try block.
            GFX_StationTypes(13) = Image.FromFile((AppPath & "\GFX\Stations\surface_port.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(14) = Image.FromFile((AppPath & "\GFX\Stations\Settlement.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(15) = Image.FromFile((AppPath & "\GFX\Stations\Outpost.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(16) = Image.FromFile((AppPath & "\GFX\Stations\Asteroid_Station.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(17) = Image.FromFile((AppPath & "\GFX\Stations\Mega_Ship.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(18) = Image.FromFile((AppPath & "\GFX\Stations\Coriolis.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(19) = Image.FromFile((AppPath & "\GFX\Stations\Ocellus.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(20) = Image.FromFile((AppPath & "\GFX\Stations\FleetCarrier.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(21) = Image.FromFile((AppPath & "\GFX\Stations\Settlement.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_StationTypes(22) = Image.FromFile((AppPath & "\GFX\Stations\Settlement.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' Once slot 23 is set, the station array is complete in this branch. A failure further
            ' down still leaves it complete, while the arrays after it stay partly filled.
            GFX_StationTypes(23) = Image.FromFile((AppPath & "\GFX\Stations\Settlement.png").Replace("\"c, IO.Path.DirectorySeparatorChar))

            ' Same bound and index order as the Try block, with slot 0 again taken from resources.
            ReDim GFX_AllegianceTypes(AzAllegiance)
            GFX_AllegianceTypes(0) = My.Resources.ICO_Minus_off
            GFX_AllegianceTypes(1) = Image.FromFile((AppPath & "\GFX\Allegiances\Anarchy.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_AllegianceTypes(2) = Image.FromFile((AppPath & "\GFX\Allegiances\Empire.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_AllegianceTypes(3) = Image.FromFile((AppPath & "\GFX\Allegiances\Alliance.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_AllegianceTypes(4) = Image.FromFile((AppPath & "\GFX\Allegiances\Independent.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_AllegianceTypes(5) = Image.FromFile((AppPath & "\GFX\Allegiances\Federation.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' Engineer_Icon.png is opened here and again for ICO_AllegianceTypes(6), so two images
            ' keep this one file open.
            GFX_AllegianceTypes(6) = Image.FromFile((AppPath & "\GFX\Allegiances\Engineer_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_AllegianceTypes(7) = Image.FromFile((AppPath & "\GFX\Allegiances\PilotsFederation.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_AllegianceTypes(8) = Image.FromFile((AppPath & "\GFX\Allegiances\Thargoid.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_AllegianceTypes(9) = Image.FromFile((AppPath & "\GFX\Allegiances\Guardian.png").Replace("\"c, IO.Path.DirectorySeparatorChar))

            ' This array is re-created only after GFX_AllegianceTypes is complete. If the branch
            ' stops earlier, the icon array still holds what the Try block left: a partly filled
            ' new array, or the array from an earlier call if the Try block never reached its
            ' ReDim.
            ReDim ICO_AllegianceTypes(AzAllegiance)
            ICO_AllegianceTypes(0) = My.Resources.ICO_Minus_off
            ICO_AllegianceTypes(1) = Image.FromFile((AppPath & "\GFX\Allegiances\Anarchy_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_AllegianceTypes(2) = Image.FromFile((AppPath & "\GFX\Allegiances\Empire_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_AllegianceTypes(3) = Image.FromFile((AppPath & "\GFX\Allegiances\Alliance_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_AllegianceTypes(4) = Image.FromFile((AppPath & "\GFX\Allegiances\Independent_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_AllegianceTypes(5) = Image.FromFile((AppPath & "\GFX\Allegiances\Federation_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_AllegianceTypes(6) = Image.FromFile((AppPath & "\GFX\Allegiances\Engineer_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_AllegianceTypes(7) = Image.FromFile((AppPath & "\GFX\Allegiances\PilotsFederation_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_AllegianceTypes(8) = Image.FromFile((AppPath & "\GFX\Allegiances\Thargoid_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_AllegianceTypes(9) = Image.FromFile((AppPath & "\GFX\Allegiances\Guardian_Icon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))

            ' Same fixed bound of 12 as the Try block, and the three arrays keep the same index
            ' order.
            ReDim GFX_Locations(12)
            ' Like the allegiance icons, these two arrays and GFX_Locations are re-created only
            ' when this branch gets this far. Otherwise they keep whatever state the Try block
            ' left them in.
            ReDim ICO_Locations(12)
            ReDim ICO_Locations_Shadow(12)

            GFX_Locations(0) = My.Resources.Unknown
            GFX_Locations(1) = Image.FromFile((AppPath & "\GFX\Gifs\POI_GuardianRuins.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_Locations(2) = Image.FromFile((AppPath & "\GFX\Gifs\POI_Cache.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_Locations(3) = Image.FromFile((AppPath & "\GFX\Gifs\POI_INRABase.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_Locations(4) = Image.FromFile((AppPath & "\GFX\Gifs\POI_Geological.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_Locations(5) = Image.FromFile((AppPath & "\GFX\Gifs\POI_Life.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_Locations(6) = Image.FromFile((AppPath & "\GFX\Gifs\POI_Thargoid.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_Locations(7) = Image.FromFile((AppPath & "\GFX\Gifs\POI_ResourceSite.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_Locations(8) = Image.FromFile((AppPath & "\GFX\Gifs\POI_CombatZone.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_Locations(9) = Image.FromFile((AppPath & "\GFX\Gifs\POI_CrashSite.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' This second open of POI_Beacon.gif in the branch pairs with the ship-state location
            ' field above.
            GFX_Locations(10) = Image.FromFile((AppPath & "\GFX\Gifs\POI_Beacon.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            GFX_Locations(11) = Image.FromFile((AppPath & "\GFX\Gifs\POI_Waypoint.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' POI_Tourist.gif at index 12 lines up with TouristBeacon.png in both icon arrays, as
            ' in the Try block.
            GFX_Locations(12) = Image.FromFile((AppPath & "\GFX\Gifs\POI_Tourist.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))

            ICO_Locations(0) = My.Resources.Unknown
            ICO_Locations(1) = Image.FromFile((AppPath & "\GFX\Map\GuardianRuins.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(2) = Image.FromFile((AppPath & "\GFX\Map\Cache.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(3) = Image.FromFile((AppPath & "\GFX\Map\INRABase.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(4) = Image.FromFile((AppPath & "\GFX\Map\Geological.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(5) = Image.FromFile((AppPath & "\GFX\Map\Life.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(6) = Image.FromFile((AppPath & "\GFX\Map\Thargoid.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(7) = Image.FromFile((AppPath & "\GFX\Map\ResourceSite.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(8) = Image.FromFile((AppPath & "\GFX\Map\CombatZone.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(9) = Image.FromFile((AppPath & "\GFX\Map\CrashSite.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(10) = Image.FromFile((AppPath & "\GFX\Map\Landmark.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(11) = Image.FromFile((AppPath & "\GFX\Map\Waypoint.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations(12) = Image.FromFile((AppPath & "\GFX\Map\TouristBeacon.png").Replace("\"c, IO.Path.DirectorySeparatorChar))

            ' Slot 0 of the shadow array again uses Unknown_on rather than Unknown, matching the
            ' Try block.
            ICO_Locations_Shadow(0) = My.Resources.Unknown_on
            ICO_Locations_Shadow(1) = Image.FromFile((AppPath & "\GFX\Map\GuardianRuins_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(2) = Image.FromFile((AppPath & "\GFX\Map\Cache_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(3) = Image.FromFile((AppPath & "\GFX\Map\INRABase_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(4) = Image.FromFile((AppPath & "\GFX\Map\Geological_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(5) = Image.FromFile((AppPath & "\GFX\Map\Life_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(6) = Image.FromFile((AppPath & "\GFX\Map\Thargoid_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(7) = Image.FromFile((AppPath & "\GFX\Map\ResourceSite_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(8) = Image.FromFile((AppPath & "\GFX\Map\CombatZone_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(9) = Image.FromFile((AppPath & "\GFX\Map\CrashSite_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(10) = Image.FromFile((AppPath & "\GFX\Map\Landmark_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ICO_Locations_Shadow(11) = Image.FromFile((AppPath & "\GFX\Map\Waypoint_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' This is the last load. If it succeeds the method returns normally, so the caller
            ' cannot tell from the outcome whether the images came from FromStream or from
            ' FromFile.
            ICO_Locations_Shadow(12) = Image.FromFile((AppPath & "\GFX\Map\TouristBeacon_Shadow.png").Replace("\"c, IO.Path.DirectorySeparatorChar))

        End Try

    End Sub

End Module
