' Builds the layout tables that the cartography panel draws for one system, taking the star rows
' of Ar_CartoStars and the body rows of Ar_CartoBodies that belong to the selected view. StarTable
' ends up holding the stars and synthesized barycenter rows that stay as drawing columns.
' BodyTable holds planets, belts, belt clusters and any stars that were moved out of StarTable
' because they orbit another star or are a barycenter's third or later child. After the tables are
' built, every body's parent must resolve to a StarTable or BodyTable row. If one does not,
' NotEnoughData and EDSM_Abort are set instead of the layout pass running. Columns are read by
' position throughout, so the column order of each table must not change.
Imports System.Data.SQLite
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Newtonsoft.Json

Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds StarTable and BodyTable from scratch on each call and resets the shared layout
    ''' state (BodyIDSelected, XRAdd, BC_cnt, NotEnoughData) first; only the not-enough-data paths
    ''' write LastEDSMID and EDSM_Abort.
    ''' </summary>
    Public Sub Create_StarSystemData()
        ' Each divisor is multiplied by 1000 before use, so a star's size is its field divided by
        ' 3,000,000, a gas body's by 750,000 and any other body's by 200,000.
        Dim ToJ As Integer = 3000
        Dim Plan As Integer = 750   'planets
        Dim Solid As Integer = 200  'icy/rocky
        ' Holds, as strings, every star ID and synthesized barycenter ID already placed in
        ' StarTable, so a barycenter shared by several stars gets only one row.
        Dim BC As New List(Of String)
        Dim Star_Cnt As Integer = 0
        Dim ID_Found As Boolean = False
        Dim R_View As Integer
        Dim DView As DataView
        ' The database view takes priority; EX_SystemViewID is used only when it is non-zero and
        ' ViewDatabase is off.
        If ViewDatabase Or EX_SystemViewID = 0 Then
            R_View = SystemViewID
        Else
            R_View = EX_SystemViewID
        End If

        'prepare lists
        Dim Y As Integer
        BodyIDSelected = -1
        XRAdd = 0
        BC_cnt = 0
        NotEnoughData = False

        ' Pairs each matching star's array index with its BodyID so the stars can be processed in
        ' BodyID order.
        Dim StandTable As New DataTable 'main table with master bodyIDs
        StandTable.Columns.Add("Idx", GetType(Integer))
        StandTable.Columns.Add("BodyID", GetType(Integer))
        ' Read by index below: 0 Idx (0 marks a synthesized barycenter), 2 BodyID, 5 Parent, 6
        ' Child, 7 BodyChild, 8 X, 9 Y, 13 MaxY. Columns added without a type hold strings, so the
        ' += on X and Y later relies on late-bound numeric conversion.
        StarTable = New DataTable       'only stars and barycenters
        StarTable.Columns.Add("Idx", GetType(Integer))
        StarTable.Columns.Add("Name")
        StarTable.Columns.Add("BodyID", GetType(Integer))
        StarTable.Columns.Add("Radius", GetType(Decimal))
        StarTable.Columns.Add("BaryCenter")
        StarTable.Columns.Add("Parent")
        StarTable.Columns.Add("Child")
        StarTable.Columns.Add("BodyChild")
        StarTable.Columns.Add("X")
        StarTable.Columns.Add("Y")
        StarTable.Columns.Add("Painted", GetType(Boolean))
        StarTable.Columns.Add("Order", GetType(Integer))
        StarTable.Columns.Add("Type")
        StarTable.Columns.Add("MaxY", GetType(Integer))
        StarTable.Columns.Add("RingData")
        ' Staging table with BodyTable's layout, filled first and then sorted by BodyID before
        ' rows are copied or classified into BodyTable.
        Dim Solids As New DataTable
        Solids.Columns.Add("Idx", GetType(Integer))
        Solids.Columns.Add("Name")
        Solids.Columns.Add("BodyID", GetType(Integer))
        Solids.Columns.Add("Radius", GetType(Decimal))
        Solids.Columns.Add("Type")
        Solids.Columns.Add("BaryCenter")
        Solids.Columns.Add("StarID", GetType(Integer))
        Solids.Columns.Add("PlanetID", GetType(Integer))
        Solids.Columns.Add("RingID", GetType(Integer))
        Solids.Columns.Add("RingIDAttatched")
        Solids.Columns.Add("Landable", GetType(Boolean))
        Solids.Columns.Add("Distance", GetType(Decimal))
        Solids.Columns.Add("RingData")

        'add body data
        BodyTable = New DataTable
        ' Read by index below: 0 Idx (positive array index, negative index for a star moved out of
        ' StarTable, 0 for belts, clusters and barycenters), 5 BaryCenter list, 6 StarID, 7
        ' PlanetID, 8 RingID, 9 RingIDAttatched.
        BodyTable.Columns.Add("Idx", GetType(Integer))
        BodyTable.Columns.Add("Name")
        BodyTable.Columns.Add("BodyID", GetType(Integer))
        BodyTable.Columns.Add("Radius", GetType(Decimal))
        BodyTable.Columns.Add("Type")
        BodyTable.Columns.Add("BaryCenter")
        BodyTable.Columns.Add("StarID", GetType(Integer))
        BodyTable.Columns.Add("PlanetID", GetType(Integer))
        BodyTable.Columns.Add("RingID", GetType(Integer))
        BodyTable.Columns.Add("RingIDAttatched")
        BodyTable.Columns.Add("Landable", GetType(Boolean))
        BodyTable.Columns.Add("Distance", GetType(Decimal))
        BodyTable.Columns.Add("RingData")

        'add stars etc & master table
        For A As Integer = 1 To AzCartoStars
            ' Field 1 is the view ID and field 16 the BodyID.
            If Ar_CartoStars(A, 1) = R_View Then
                StandTable.Rows.Add(A, Ar_CartoStars(A, 16))
            End If
        Next
        dv_stand = StandTable.DefaultView
        dv_stand.Sort = "BodyID ASC"
        ' Because the stars are sorted, barycenter rows are created in the order their IDs first
        ' appear while walking the stars by BodyID.
        Dim SorTable = dv_stand.ToTable
        For Each R As DataRow In SorTable.Rows
            Dim A As Integer = R(0)
            ID_Found = False
            ' Field 17 is the star's comma-separated barycenter chain, with the nearest barycenter
            ' first; splitting an empty string still gives one empty entry.
            Dim ASplR As String() = Ar_CartoStars(A, 17).ToString.Split(",")
            Dim ASpl As String = ""
            If ASplR.Count > 0 Then ASpl = ASplR(0)
            Dim SizeI As Integer
            ' Example: a field value of 696,000,000 gives 232 pixels, and anything under
            ' 180,000,000 is clamped up to 60.
            SizeI = Ar_CartoStars(A, 6) / (ToJ * 1000) 'pixels
            If SizeI < 60 Then SizeI = 60
            If SizeI > 750 Then SizeI = 750
            Dim Bnr As Integer
            ' Order is the number of commas, so a chain "5,2,0" gives 2.
            Bnr = Ar_CartoStars(A, 17).ToString.Count(Function(c As Char) c = ",")
            ' XRAdd keeps the largest half-size of any star.
            If SizeI / 2 > XRAdd Then XRAdd = SizeI / 2
            ' X and Y both start at the star's size and MaxY at half of it; the layout pass later
            ' widens them.
            StarTable.Rows.Add(R(0), Ar_CartoStars(A, 2), Ar_CartoStars(A, 16),
                               SizeI, Ar_CartoStars(A, 17), ASpl, "", "",
                               SizeI, SizeI, False, Bnr, Ar_CartoStars(A, 4), SizeI / 2, Ar_CartoStars(A, 12))
            Star_Cnt += 1
            BC.Add(Ar_CartoStars(A, 16))
            ' ID_Found is reset only once per star, so after one chain entry is found in BC, the
            ' later entries of that same chain are not added either.
            If Not ASplR(0) = "" Then
                For B As Integer = 0 To ASplR.Count - 1
                    For BB As Integer = 0 To BC.Count - 1
                        If ASplR(B) = BC(BB) Then ID_Found = True : Exit For
                    Next
                    If ID_Found = False Then
                        BC.Add(ASplR(B))
                        ' Each new barycenter's parent is the next entry in the chain. For
                        ' "5,2,0", the star's parent is 5, BC5's parent is 2 and BC2's parent is
                        ' 0.
                        If ASplR.Count > B + 1 Then ASpl = ASplR(B + 1) Else ASpl = ""
                        BC_cnt += 1
                        ' Barycenter rows get Idx 0, radius 30 and zero X, Y and MaxY, so their
                        ' widths come entirely from the bodies assigned to them later.
                        StarTable.Rows.Add(0, "BC" & ASplR(B), ASplR(B), 30, "", ASpl, "", "", 0, 0, False, 0, "", 0, "")
                    End If
                Next
            End If
        Next

        ' Collects BodyIDs of StarTable rows that have been turned into bodies, so they can be
        ' removed from StarTable afterwards.
        Dim AddedSolids As New List(Of Integer)
        'add missing belts to star table
        For Each R As DataRow In StarTable.Rows
            ' Each barycenter collects the IDs of rows whose Parent equals its own ID.
            If R(0) = 0 Then
                Dim DestID As Integer = R(2)
                For A As Integer = 0 To StarTable.Rows.Count - 1
                    Dim SourceID As String = StarTable.Rows(A)(5)
                    If Not SourceID = "" Then
                        If DestID.ToString = SourceID Then
                            ID_Found = True
                            ' Child keeps at most two IDs; an empty Child splits to one entry, so
                            ' both the first and second children are appended here.
                            If R(6).ToString.Split(",").Length < 2 Then
                                If R(6) = "" Then
                                    R(6) = StarTable.Rows(A)(2)
                                Else
                                    R(6) &= "," & StarTable.Rows(A)(2)
                                End If
                            Else
                                ' A third or later child becomes a body: its Idx is negated, its
                                ' StarID is the barycenter's own parent, and it is queued for
                                ' removal from StarTable.
                                BodyTable.Rows.Add(StarTable.Rows(A)(0) * -1, StarTable.Rows(A)(1),
                                            StarTable.Rows(A)(2), StarTable.Rows(A)(3),
                                            StarTable.Rows(A)(12), StarTable.Rows(A)(4),
                                            R(5), 0, 0, "", 0, 0, StarTable.Rows(A)(14))
                                AddedSolids.Add(StarTable.Rows(A)(2))
                            End If
                        End If
                    End If
                Next
            End If
        Next
        DView = StarTable.DefaultView
        DView.Sort = "BodyID ASC"
        ' StarTable now refers to a new sorted copy, so rows appended as barycenters fall into
        ' BodyID order for the passes below.
        StarTable = DView.ToTable
        'add attatched rings/belts
        For S As Integer = 0 To StarTable.Rows.Count - 1
            ' A barycenter whose parent is a real star (Idx not 0) is dissolved. It and its
            ' children are queued for removal, and its children become bodies of that star.
            If StarTable.Rows(S)(0) = 0 Then
                Dim DestID As String = StarTable.Rows(S)(5)
                If Not DestID = "" Then
                    For A As Integer = 0 To StarTable.Rows.Count - 1
                        ' CInt requires a numeric Parent string.
                        If CInt(DestID) = StarTable.Rows(A)(2) And Not StarTable.Rows(A)(0) = 0 Then
                            AddedSolids.Add(StarTable.Rows(S)(2))
                            Dim IDSpl As String() = StarTable.Rows(S)(6).ToString.Split(",")
                            ' A barycenter with no children is still queued for removal, because
                            ' it was added to AddedSolids above.
                            If IDSpl(0) = "" Then Exit For
                            For B As Integer = 0 To IDSpl.Length - 1
                                For C As Integer = 0 To StarTable.Rows.Count - 1
                                    If IDSpl(B) = StarTable.Rows(C)(2) And Not StarTable.Rows(C)(0) = 0 Then
                                        ' The child's own parent prefix is stripped from its
                                        ' chain, and the star that owned the barycenter becomes
                                        ' its StarID. Example: chain "5,2,0" with Parent "5"
                                        ' becomes "2,0".
                                        BodyTable.Rows.Add(StarTable.Rows(C)(0) * -1, StarTable.Rows(C)(1),
                                                    StarTable.Rows(C)(2), StarTable.Rows(C)(3),
                                                    StarTable.Rows(C)(12), Replace(StarTable.Rows(C)(4), StarTable.Rows(C)(5) & ",", ""),
                                                    StarTable.Rows(S)(5), 0, 0, "", 0, 0, StarTable.Rows(C)(14))
                                        AddedSolids.Add(StarTable.Rows(C)(2))
                                        Exit For
                                    End If
                                Next
                            Next
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        'add belts and rings to solids list
        For S As Integer = 0 To StarTable.Rows.Count - 1
            ' A real star whose direct parent is another real star, not a barycenter, is moved
            ' into Solids with a negated Idx and its parent as StarID.
            If StarTable.Rows(S)(0) <> 0 Then
                Dim DestID As String = StarTable.Rows(S)(5)
                If Not DestID = "" Then
                    For A As Integer = 0 To StarTable.Rows.Count - 1
                        If CInt(DestID) = StarTable.Rows(A)(2) And Not StarTable.Rows(A)(0) = 0 Then
                            Solids.Rows.Add(StarTable.Rows(S)(0) * -1, StarTable.Rows(S)(1),
                                            StarTable.Rows(S)(2), StarTable.Rows(S)(3),
                                            StarTable.Rows(S)(12), Replace(StarTable.Rows(S)(4), StarTable.Rows(S)(5) & ",", ""),
                                            StarTable.Rows(S)(5), 0, 0, "", 0, 0, StarTable.Rows(S)(14))
                            AddedSolids.Add(StarTable.Rows(S)(2))
                            Exit For
                        End If
                    Next
                End If
            End If
        Next
        'remove added solids from Starlist
        For s As Integer = 0 To AddedSolids.Count - 1
            For A As Integer = 0 To StarTable.Rows.Count - 1
                Dim RemoveID As String = AddedSolids(s).ToString
                StarTable.Rows(A)(6) = String.Join(",", StarTable.Rows(A)(6).ToString.Split(",").Where(Function(c As String) c <> RemoveID))
                If AddedSolids(s) = StarTable.Rows(A)(2) Then
                    StarTable.Rows.RemoveAt(A)
                    ' Star_Cnt is decremented for every removed row, whether it was a star or a
                    ' barycenter.
                    Star_Cnt -= 1
                    Exit For
                End If
            Next
        Next

        'add non-solid system bodies to new table, excluding belts/rings
        For A As Integer = 1 To AzCartoBodies
            ' Names containing the upper-case text "RING" are left out, using a case-sensitive
            ' Contains.
            If Ar_CartoBodies(A, 1) = R_View And Not Ar_CartoBodies(A, 3).ToString.Contains("RING") Then
                ' Radius is 0 here; for bodies from the array, the row built below replaces it
                ' with the scaled size Y.
                Solids.Rows.Add(A, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), 0, Ar_CartoBodies(A, 7), "",
                                Ar_CartoBodies(A, 25), Ar_CartoBodies(A, 26), Ar_CartoBodies(A, 27), "", Ar_CartoBodies(A, 15), Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
            End If
        Next

        'add non-party system gas and solids to Body list
        dv_stand = Solids.DefaultView
        dv_stand.Sort = "BodyID ASC"
        ' Sorted by BodyID, so the lowest-numbered cluster of a belt is the one that creates the
        ' belt row.
        Dim SorSolids = dv_stand.ToTable
        For Each R As DataRow In SorSolids.Rows
            Dim A As Integer = R(0)
            ' Rows with A of 0 or below are stars moved out of StarTable and are copied unchanged
            ' further down.
            If A > 0 Then
                Dim MInner As Integer = Ar_CartoBodies(A, 27)
                Dim MID As Integer = Ar_CartoBodies(A, 23)
                ' Field 24 is the body's barycenter chain; an empty field becomes an empty array
                ' so Length is 0.
                Dim BID As String() = Ar_CartoBodies(A, 24).ToString.Split(",")
                If BID(0) = "" Then BID = {}
                ' BList keeps only the chain entries that still have a row in StarTable, in chain
                ' order.
                Dim BList As String = ""
                For B As Integer = 0 To BID.Length - 1
                    If Not BID(B) = "" Then
                        For I As Integer = 0 To StarTable.Rows.Count - 1
                            If BID(B) = StarTable.Rows(I)(2) Then
                                If BList = "" Then
                                    BList &= BID(B)
                                Else
                                    BList &= "," & BID(B)
                                End If
                            End If
                        Next
                    End If
                Next

                If Ar_CartoBodies(A, 7).ToString.Contains("GAS") Then
                    ' Example: a gas body with a field value of 70,000,000 gives 93. A non-gas
                    ' body with 6,000,000 gives 30, which is also the minimum.
                    Y = Ar_CartoBodies(A, 12) / (Plan * 1000) 'Y LINE
                    If Y < 60 Then Y = 60
                Else
                    Y = Ar_CartoBodies(A, 12) / (Solid * 1000) 'Y LINE
                    If Y < 30 Then Y = 30
                End If
                ' A non-zero field 27 means the row is a cluster of belt MInner and is handled in
                ' the Else branch.
                If MInner = 0 Then
                    ID_Found = False
                    ' Applies only to non-gas bodies that have no StarID, have a barycenter chain,
                    ' and for which IsNoStar(BID) returns True.
                    If BID.Length > 0 And Ar_CartoBodies(A, 25) = 0 And IsNoStar(BID) And Not Ar_CartoBodies(A, 7).ToString.Contains("GAS") Then
                        For B As Integer = 0 To BodyTable.Rows.Count - 1
                            ' The first body whose BaryCenter text equals the nearest chain entry
                            ' lets this body attach with the outermost chain entry as its
                            ' PlanetID.
                            If BodyTable.Rows(B)(5).ToString = BID(0) Then
                                ID_Found = True
                                BodyTable.Rows.Add(A, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), Y, Ar_CartoBodies(A, 7), "",
                                                Ar_CartoBodies(A, 25), BID(BID.Length - 1), Ar_CartoBodies(A, 27), "", Ar_CartoBodies(A, 15), Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                                Exit For
                            End If
                        Next
                        ' Fallbacks in order: use the body's own PlanetID if that ID is already in
                        ' BodyTable; otherwise use the outermost chain entry if that is in
                        ' BodyTable; otherwise use its own PlanetID anyway.
                        If ID_Found = False Then
                            For B As Integer = 0 To BodyTable.Rows.Count - 1
                                If BodyTable.Rows(B)(2).ToString = Ar_CartoBodies(A, 26) Then
                                    ID_Found = True
                                    Exit For
                                End If
                            Next
                            If ID_Found = True Then
                                BodyTable.Rows.Add(A, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), Y, Ar_CartoBodies(A, 7), "",
                                                    Ar_CartoBodies(A, 25), Ar_CartoBodies(A, 26), Ar_CartoBodies(A, 27), "", Ar_CartoBodies(A, 15), Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                            Else
                                For B As Integer = 0 To BodyTable.Rows.Count - 1
                                    If BodyTable.Rows(B)(2).ToString = BID(BID.Length - 1) Then
                                        ID_Found = True
                                        Exit For
                                    End If
                                Next
                                If ID_Found = True Then
                                    BodyTable.Rows.Add(A, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), Y, Ar_CartoBodies(A, 7), "",
                                                    Ar_CartoBodies(A, 25), BID(BID.Length - 1), Ar_CartoBodies(A, 27), "", Ar_CartoBodies(A, 15), Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                                Else
                                    BodyTable.Rows.Add(A, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), Y, Ar_CartoBodies(A, 7), "",
                                                    Ar_CartoBodies(A, 25), Ar_CartoBodies(A, 26), Ar_CartoBodies(A, 27), "", Ar_CartoBodies(A, 15), Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                                End If
                            End If
                        End If
                    Else
                        ' Checks whether the body's StarID still names a row in StarTable.
                        For B As Integer = 0 To StarTable.Rows.Count - 1
                            If Ar_CartoBodies(A, 25) = StarTable.Rows(B)(2) Then
                                ID_Found = True
                                Exit For
                            End If
                        Next
                        ' The StarID is not a StarTable row. If it names a BodyTable row, that
                        ' star was moved into the bodies, so the body is stored with StarID 0 and
                        ' that star's ID as PlanetID.
                        If ID_Found = False Then
                            For B As Integer = 0 To BodyTable.Rows.Count - 1
                                If Ar_CartoBodies(A, 25) = BodyTable.Rows(B)(2) Then
                                    ID_Found = True
                                    Exit For
                                End If
                            Next
                            If ID_Found = False Then
                                BodyTable.Rows.Add(A, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), Y, Ar_CartoBodies(A, 7), BList,
                                                Ar_CartoBodies(A, 25), Ar_CartoBodies(A, 26), Ar_CartoBodies(A, 27), "", Ar_CartoBodies(A, 15), Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                            Else
                                BodyTable.Rows.Add(A, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), Y, Ar_CartoBodies(A, 7), BList, 0,
                                                Ar_CartoBodies(A, 25), Ar_CartoBodies(A, 27), "", Ar_CartoBodies(A, 15), Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                            End If
                        Else
                            ' When the parent star is present, a body whose type field is empty is
                            ' not added.
                            If Not Ar_CartoBodies(A, 7) = "" Then
                                BodyTable.Rows.Add(A, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), Y, Ar_CartoBodies(A, 7), BList,
                                                        Ar_CartoBodies(A, 25), Ar_CartoBodies(A, 26), Ar_CartoBodies(A, 27), "", Ar_CartoBodies(A, 15), Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                            End If
                        End If
                    End If
                Else
                    ' Every belt row with BodyID MInner gets this cluster's ID appended to its
                    ' RingIDAttatched list.
                    ID_Found = False
                    For B As Integer = 0 To BodyTable.Rows.Count - 1
                        If BodyTable.Rows(B)(2) = MInner Then
                            ID_Found = True
                            BodyTable.Rows(B)(9) &= "," & Ar_CartoBodies(A, 23)
                        End If
                    Next
                    If ID_Found = False Then
                        Dim NewName As String
                        ' Expects the name to contain the text "CLUSTER"; it keeps the text before
                        ' the space that precedes it, so "X A BELT CLUSTER 1" gives "X A BELT".
                        NewName = Strings.Left(Ar_CartoBodies(A, 3), InStrRev(Ar_CartoBodies(A, 3), "CLUSTER") - 2)
                        ' The synthetic belt row takes MInner as its BodyID, has a fixed radius of
                        ' 91, and lists this cluster in RingIDAttatched.
                        BodyTable.Rows.Add(0, NewName, MInner, 91, "BELT", BList, Ar_CartoBodies(A, 25), Ar_CartoBodies(A, 26), Ar_CartoBodies(A, 27), Ar_CartoBodies(A, 23), 0, Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                        BodyTable.Rows.Add(0, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), 0, "BELT CLUSTER", Ar_CartoBodies(A, 24), Ar_CartoBodies(A, 25), Ar_CartoBodies(A, 26), Ar_CartoBodies(A, 27), Ar_CartoBodies(A, 23), 0, Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                    Else
                        BodyTable.Rows.Add(0, Ar_CartoBodies(A, 3), Ar_CartoBodies(A, 23), 0, "BELT CLUSTER", Ar_CartoBodies(A, 24), Ar_CartoBodies(A, 25), Ar_CartoBodies(A, 26), Ar_CartoBodies(A, 27), Ar_CartoBodies(A, 23), 0, Ar_CartoBodies(A, 4), Ar_CartoBodies(A, 20))
                    End If
                End If
            Else
                BodyTable.Rows.Add(R(0), R(1), R(2), R(3), R(4), R(5), R(6), R(7), R(8), R(9), R(10), R(11), R(12))
            End If
        Next


        DView = BodyTable.DefaultView
        DView.Sort = "BodyID ASC"
        ' BodyTable is replaced by a sorted copy, so later passes see rows in BodyID order.
        BodyTable = DView.ToTable

        ' radiusline data
        For S As Integer = 0 To BodyTable.Rows.Count - 1
            If Not BodyTable.Rows(S)(4) = "BELT" Or Not BodyTable.Rows(S)(4) = "BELT CLUSTER" Then
                Dim DestID As String()
                DestID = BodyTable.Rows(S)(5).ToString.Split(",")
                ' A body with BodyID 0 is treated as incomplete data. EDSM_Abort becomes True only
                ' when LastEDSMID already equals this view, and the scan stops.
                If BodyTable.Rows(S)(2) = 0 Then
                    If LastEDSMID = R_View Then
                        EDSM_Abort = True
                    Else
                        EDSM_Abort = False
                    End If
                    LastEDSMID = R_View
                    NotEnoughData = True
                    Exit For
                End If
                Dim RId As Integer = BodyTable.Rows(S)(6)
                Dim RIdAtt As Integer = BodyTable.Rows(S)(7)
                Dim RId2 As Integer = BodyTable.Rows(S)(8)
                ID_Found = False
                If RIdAtt = 0 And RId2 = 0 Then 'only assign parent settings when not yet done earlier
                    For I As Integer = 0 To StarTable.Rows.Count - 1
                        Dim SourceID As Integer = StarTable.Rows(I)(2)
                        ' With no StarID, the body counts as resolved if any of its chain entries
                        ' is a StarTable row, or if a StarTable row has BodyID 0.
                        If RId = 0 Then
                            For B As Integer = 0 To DestID.Length - 1
                                If Not DestID(B) = "" Then
                                    If DestID(B) = SourceID Then
                                        ID_Found = True
                                    End If
                                End If
                            Next
                            If RId = SourceID Then
                                ID_Found = True
                            End If
                        Else
                            If RId = SourceID Then
                                ID_Found = True
                            End If
                        End If
                    Next

                    If ID_Found = False Then
                        For Each R As DataRow In BodyTable.Rows
                            If RId = R(2) Then
                                R(6) = 0
                                R(7) = RId
                                ID_Found = True
                                Exit For
                            End If
                        Next
                        ' No StarTable or BodyTable row matches the parent, so the system is
                        ' flagged the same way as a BodyID of 0.
                        If ID_Found = False Then
                            If LastEDSMID = R_View Then
                                EDSM_Abort = True
                            Else
                                EDSM_Abort = False
                            End If
                            LastEDSMID = R_View
                            NotEnoughData = True
                            Exit For
                        End If
                    End If
                End If
            End If
        Next

        ' Example: a view with no stars and no bodies has both counts at 0 and is flagged.
        If BodyTable.Rows.Count = 0 And BC_cnt = Star_Cnt Then
            If LastEDSMID = R_View Then
                EDSM_Abort = True
            Else
                EDSM_Abort = False
            End If
            LastEDSMID = R_View
            NotEnoughData = True
        End If

        ' Layout pass: widens X and grows Y and MaxY on the star or barycenter row that each body
        ' hangs from.
        If Not NotEnoughData Then
            Dim CurrentI As Integer = 0
            For Each R As DataRow In BodyTable.Rows
                Dim Bnr As String() = R(5).ToString.Split(",")
                If Bnr(0) = "" Then Bnr = {}
                Dim BID As Integer = R(2)
                ' Note the reversal: RId here reads PlanetID and RIdAtt reads StarID.
                Dim RId As Integer = R(7)   'not attat
                Dim RIdAtt As Integer = R(6)    'attached
                Dim S As Integer = R(3)
                Dim Vol2 As Integer = 0

                'add distance values to ring widths
                If Not R(4) = "BELT CLUSTER" Then
                    For Each R1 As DataRow In StarTable.Rows
                        ' CurrentI is reset for each star row; it accumulates the height of moon
                        ' stacks only for the row that matches.
                        CurrentI = 0
                        If Bnr.Count > 0 Then
                            ' A body with no StarID and no PlanetID hangs from its nearest
                            ' barycenter, and the first entry of its chain selects that row.
                            If R1(2) = Val(Bnr(0)) And RIdAtt = 0 And RId = 0 Then
                                If R1(7) = "" Then
                                    R1(7) = BID
                                Else
                                    R1(7) &= "," & BID
                                End If
                                If R(4) = "BELT" Then
                                    ' Example: a barycenter starting at X 0 gets a body of size
                                    ' 60, so X becomes 80; a belt would add a flat 60 instead.
                                    R1(8) += 60
                                Else
                                    R1(8) += 20 + S
                                End If
                                ' With Y still at 0, Y takes the full size; otherwise Y grows by
                                ' the excess over MaxY. In both cases MaxY becomes half the body's
                                ' size.
                                If S / 2 > R1(13) Then
                                    If R1(9) = 0 Then
                                        R1(9) += S
                                    Else
                                        R1(9) += (S / 2) - R1(13)
                                    End If
                                    R1(13) = S / 2
                                End If
                                ' Moons are rows whose PlanetID is this body. Each adds its size
                                ' (at least 30) plus 20 to CurrentI, and once the running total
                                ' passes MaxY, Y and MaxY grow by that moon's share.
                                For Each B1 As DataRow In BodyTable.Rows
                                    Dim OBID As Integer = B1(7)
                                    Vol2 = B1(3)
                                    If Vol2 < 30 Then Vol2 = 30
                                    If BID = OBID Then
                                        CurrentI += Vol2 + 20
                                        If CurrentI > R1(13) Then
                                            R1(9) += Vol2 + 20
                                            R1(13) += Vol2 + 20
                                        End If
                                    End If
                                Next
                                Exit For
                            ElseIf R1(2) = RIdAtt And RId = 0 And Not R1(0) = 0 Then
                                If R1(7) = "" Then
                                    R1(7) = BID
                                Else
                                    R1(7) &= "," & BID
                                End If
                                If R(4) = "BELT" Then
                                    R1(8) += 60
                                Else
                                    R1(8) += 20 + S
                                End If
                                If S / 2 > R1(13) Then
                                    R1(9) += (S / 2) - R1(13)
                                    R1(13) = S / 2
                                End If
                                For Each B1 As DataRow In BodyTable.Rows
                                    Dim OBID As Integer = B1(7)
                                    Vol2 = B1(3)
                                    If Vol2 < 30 Then Vol2 = 30
                                    If BID = OBID Then
                                        CurrentI += Vol2 + 20
                                        If CurrentI > R1(13) Then
                                            R1(9) += Vol2 + 20
                                            R1(13) += Vol2 + 20
                                        End If
                                    End If
                                Next
                                Exit For
                            End If
                        Else
                            ' Without a barycenter chain, only a direct real-star parent can
                            ' match, using the same width rules as above.
                            If R1(2) = RIdAtt And RId = 0 And Not R1(0) = 0 Then
                                If R1(7) = "" Then
                                    R1(7) = BID
                                Else
                                    R1(7) &= "," & BID
                                End If
                                If R(4) = "BELT" Then
                                    R1(8) += 60
                                Else
                                    R1(8) += 20 + S
                                End If
                                If S / 2 > R1(13) Then
                                    R1(9) += (S / 2) - R1(13)
                                    R1(13) = S / 2
                                End If
                                For Each B1 As DataRow In BodyTable.Rows
                                    Dim OBID As Integer = B1(7)
                                    Vol2 = B1(3)
                                    If Vol2 < 30 Then Vol2 = 30
                                    If BID = OBID Then
                                        CurrentI += Vol2 + 20
                                        If CurrentI > R1(13) Then
                                            R1(9) += Vol2 + 20
                                            R1(13) += Vol2 + 20
                                        End If
                                    End If
                                Next
                                Exit For
                            End If

                        End If
                    Next
                End If
            Next
        End If

    End Sub
End Class
