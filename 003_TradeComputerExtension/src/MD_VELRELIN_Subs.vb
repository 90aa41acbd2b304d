Imports System.IO
Imports Newtonsoft.Json
Imports System.Net

Partial Module MD_VELRELIN_Subs
    ' ### EDDB ### / DOWNLOADER / variables // -------------------------------------------------------------------------------------
    Public WithEvents DL_Client As WebClient

    Public AttData As New List(Of String)
    ' ### EDDB ### / DOWNLOADER / variables // -------------------------------------------------------------------------------------

    Public Ar_REF_LocationIDs As Object

    ' LOADING TRIGGER
    Public PP_EDDB_Locations_BlockReady() As Boolean

    ' ##### SUBS GLOBAL #####
    Sub ReDimEx(ByRef MyArray As Object, iDimX As Integer, iDimY As Integer)
        ' This keeps the old array before ReDim replaces it. Preserve could only resize the last
        ' dimension, so both dimensions are copied by hand.
        Dim MyTempArr = MyArray
        Dim lngI As Integer
        Dim lngJ As Integer
        ReDim MyArray(iDimX, iDimY)
        For lngI = LBound(MyTempArr, 1) To UBound(MyTempArr, 1)
            For lngJ = LBound(MyTempArr, 2) To UBound(MyTempArr, 2)
                ' Every copied cell yields to the UI, so large arrays stay responsive but other
                ' events can run in between.
                Application.DoEvents()
                ' Cells outside the new bounds are dropped. New cells beyond the old bounds stay
                ' Nothing.
                If lngI <= iDimX And lngJ <= iDimY Then
                    MyArray(lngI, lngJ) = MyTempArr(lngI, lngJ)
                End If
            Next
        Next
    End Sub
    Sub ReDimEx3(ByRef MyArray As Object, iDimX As Integer, iDimY As Integer, iDimZ As Integer)
        Dim MyTempArr = MyArray
        Dim lngI As Integer
        Dim lngJ As Integer
        Dim lngK As Integer
        ReDim MyArray(iDimX, iDimY, iDimZ)
        For lngI = LBound(MyTempArr, 1) To UBound(MyTempArr, 1)
            For lngJ = LBound(MyTempArr, 2) To UBound(MyTempArr, 2)
                For lngK = LBound(MyTempArr, 3) To UBound(MyTempArr, 3)
                    If lngI <= iDimX And lngJ <= iDimY And lngK <= iDimZ Then
                        MyArray(lngI, lngJ, lngK) = MyTempArr(lngI, lngJ, lngK)
                    End If
                Next
            Next
        Next
    End Sub

    ' ##### HIGHLIGHTS #####
    Sub Button_Highlight(ByVal btn As Control)
        ' Only a colour change replays the sound, so repeated calls on an already highlighted
        ' button stay silent.
        If Not btn.BackColor = VELRELIN_Color Then
            Play_Highlight()
            btn.BackColor = VELRELIN_Color
            btn.ForeColor = Color.Black
        End If
    End Sub
    Sub Button_Dehighlight(ByVal btn As Control)
        btn.BackColor = Color.Black
        btn.ForeColor = Color.White
    End Sub
    Sub Icon_Highlight(ComID As String)
        For cC = 0 To 11
            If LANG_CommandButtons(cC) = ComID Then
                ' Because + binds tighter than &, slot 0 maps to BTN_Command1. That control must
                ' exist and be a PictureBox, or the index or the cast throws.
                Dim foundControls() As Control = Panel_MainUI.Controls.Find("BTN_Command" & cC + 1, True)

                Dim ctrl As PictureBox = foundControls(0)
                Play_Highlight()
                foundControls(0).BackColor = VELRELIN_Color
                If ComID = CL_Control Then ctrl.Image = My.Resources.Settings_on : Exit Sub
                If ComID = CL_Database Then ctrl.Image = My.Resources.Database_on : Exit Sub
                If ComID = CL_Cartography Then ctrl.Image = My.Resources.Cartography_on : Exit Sub
                If ComID = CL_Navigation Then ctrl.Image = My.Resources.Navigation_on : Exit Sub
                If ComID = CL_Factions Then ctrl.Image = My.Resources.Factions_on : Exit Sub
                If ComID = CL_Personal Then ctrl.Image = My.Resources.Personal_on : Exit Sub
                If ComID = CL_Notes Then ctrl.Image = My.Resources.Notes_on : Exit Sub
                If ComID = CL_Commodities Then ctrl.Image = My.Resources.Commodity_on : Exit Sub
                ' Unlike the entries above, these four do not exit, so the loop goes on checking
                ' the remaining slots.
                If ComID = CL_Minimap Then ctrl.Image = My.Resources.Minimap_on
                If ComID = CL_Routes Then ctrl.Image = My.Resources.Routes_on
                If ComID = CL_Missions Then
                    ctrl.Image = My.Resources.Mission_on
                    ' The count box inverts its colours only while it is shown.
                    If Panel_MainUI.TXT_MissionCount.Visible Then
                        Panel_MainUI.TXT_MissionCount.BackColor = VELRELIN_Color
                        Panel_MainUI.TXT_MissionCount.ForeColor = Color.Black
                    End If
                End If
                If ComID = CL_Shopping Then
                    ctrl.Image = My.Resources.shopping_on
                    If Panel_MainUI.TXT_ShoppingCount.Visible Then
                        Panel_MainUI.TXT_ShoppingCount.BackColor = VELRELIN_Color
                        Panel_MainUI.TXT_ShoppingCount.ForeColor = Color.Black
                    End If
                End If

            End If
        Next cC
    End Sub
    Sub Icon_DeHighlight(ComID As String)
        For cC = 0 To 11
            If LANG_CommandButtons(cC) = ComID Then
                Dim foundControls() As Control = Panel_MainUI.Controls.Find("BTN_Command" & cC + 1, True)

                Dim ctrl As PictureBox = foundControls(0)
                foundControls(0).BackColor = Color.Black
                If ComID = CL_Control Then ctrl.Image = My.Resources.Settings_off
                If ComID = CL_Database Then ctrl.Image = My.Resources.Database_off
                If ComID = CL_Cartography Then ctrl.Image = My.Resources.Cartography_off
                If ComID = CL_Navigation Then ctrl.Image = My.Resources.Navigation_off
                If ComID = CL_Factions Then ctrl.Image = My.Resources.Factions_off
                If ComID = CL_Personal Then ctrl.Image = My.Resources.Personal_off
                If ComID = CL_Notes Then ctrl.Image = My.Resources.Notes_off
                If ComID = CL_Commodities Then ctrl.Image = My.Resources.Commodity_off
                ' While Main_Hide is set, the minimap image is left unchanged. A hidden minimap
                ' panel gets the "out" image instead of "off".
                If ComID = CL_Minimap AndAlso Not Main_Hide Then
                    If Panel_Minimap.Visible Then
                        ctrl.Image = My.Resources.Minimap_off
                    Else
                        ctrl.Image = My.Resources.Minimap_out
                    End If
                End If
                If ComID = CL_Routes Then ctrl.Image = My.Resources.Routes_off
                If ComID = CL_Missions Then
                    ctrl.Image = My.Resources.Mission_off
                    If Panel_MainUI.TXT_MissionCount.Visible Then
                        Panel_MainUI.TXT_MissionCount.BackColor = Color.Black
                        Panel_MainUI.TXT_MissionCount.ForeColor = VELRELIN_Color
                    End If
                End If
                If ComID = CL_Shopping Then
                    ctrl.Image = My.Resources.shopping_off
                    If Panel_MainUI.TXT_ShoppingCount.Visible Then
                        Panel_MainUI.TXT_ShoppingCount.BackColor = Color.Black
                        Panel_MainUI.TXT_ShoppingCount.ForeColor = VELRELIN_Color
                    End If
                End If
                ' Only the first slot with this ID is restored.
                Exit For
            End If
        Next cC
        ' This runs even when no slot matched.
        ED_Activate()
    End Sub

    Sub DirectoryCopy(ByVal sourceDirName As String, ByVal destDirName As String, ByVal copySubDirs As Boolean)
        ' Get the subdirectories for the specified directory.
        Dim dir As DirectoryInfo = New DirectoryInfo(sourceDirName)
        If Not dir.Exists Then
            Throw New DirectoryNotFoundException("Source directory does not exist or could not be found: " & sourceDirName)
        End If
        ' The subfolder list is read before the destination is created, so a destination inside
        ' the source is not copied into itself at this level.
        Dim dirs As DirectoryInfo() = dir.GetDirectories()

        ' If the destination directory doesn't exist, create it.
        If Not Directory.Exists(destDirName) Then
            Directory.CreateDirectory(destDirName)
        End If

        ' Get the files in the directory and copy them to the new location.
        Dim files As FileInfo() = dir.GetFiles()
        For Each file In files
            Dim tempPath As String = Path.Combine(destDirName, file.Name)
            ' Existing files at the destination are overwritten.
            file.CopyTo(tempPath, True)
        Next

        ' If copying subdirectories, copy them and their contents to new location.
        If copySubDirs Then
            For Each subdir In dirs
                Dim tempPath As String = Path.Combine(destDirName, subdir.Name)
                DirectoryCopy(subdir.FullName, tempPath, copySubDirs)
            Next
        End If
    End Sub

    Sub ArrSort(ByVal vntSortArray As Long, ByVal vntArray As Object, ByVal NumCol As Long)
        Dim i As Long

        Dim D1 As Long
        Dim m As Long
        Dim n As Integer
        Dim Savs As Object
        Dim u As Long

        ' Row 0 holds start/end pairs of row ranges to sort, and row 1 holds the ranges that were
        ' sorted. The width allows a pair for every row.
        Dim vntPositionArray(1, UBound(vntArray) * 2 + 1) As Object
        ' An array in which the first column is an element 
        ' to be compared and the second column is the column of the element.

        ' Save sort column.
        vntPositionArray(0, 0) = LBound(vntArray)
        vntPositionArray(0, 1) = NumCol

        ' n starts at 1 and the loop ends once n exceeds 1, so the body runs exactly once.
        D1 = 1
        n = 1
        ' Do until all items are sorted……
        Do
            ' If there are items not processed in this level……
            If vntSortArray <> 0 Then
                u = -1
                ' Search for equal start and end elements.
                For m = 0 To D1 Step 2
                    Application.DoEvents()
                    If vntPositionArray(0, m) <> vntPositionArray(0, m + 1) Then
                        ' Sort for one level……
                        Call PrcQuickSort(vntPositionArray(0, m), NumCol, Math.Abs(vntSortArray), vntSortArray > 0, vntArray)
                        ' Save the start and end elements.
                        Application.DoEvents()
                        u = u + 2
                        vntPositionArray(1, u - 1) = vntPositionArray(0, m)
                        vntPositionArray(1, u) = vntPositionArray(0, m + 1)
                    End If
                Next m
                ' After the sort, runs of equal values in the sort column are written to row 0 as
                ' start/end pairs. For column values A,A,B,C,C in rows 0 to 4, the pairs are
                ' (0,1), (2,2) and (3,4).
                D1 = -1
                ' Search for equal elements.
                For m = 0 To u Step 2
                    Application.DoEvents()
                    Savs = vntArray(vntPositionArray(1, m), Math.Abs(vntSortArray))
                    D1 = D1 + 1
                    vntPositionArray(0, D1) = vntPositionArray(1, m)
                    For i = vntPositionArray(1, m) + 1 To vntPositionArray(1, m + 1)
                        Application.DoEvents()
                        If Savs <> vntArray(i, Math.Abs(vntSortArray)) Then
                            D1 = D1 + 2
                            vntPositionArray(0, D1 - 1) = i - 1
                            vntPositionArray(0, D1) = i
                            Savs = vntArray(i, Math.Abs(vntSortArray))
                        End If
                    Next i
                    D1 = D1 + 1
                    vntPositionArray(0, D1) = vntPositionArray(1, m + 1)
                Next m
            End If
            n = n + 1
        Loop Until n > 1
    End Sub
    Sub PrcQuickSort(ByVal lngLbound As Long, ByVal lngUbound As Long, ByVal intSortColumn As Integer, ByVal bntSortKey As Boolean, ByVal vntArray As Object)
        Dim lngPartition As Object
        Dim objSwap As Object

        Dim lngInsideArray As Long
        Dim lngOutSideArray As Long
        Dim intArrayColumn As Integer

        lngInsideArray = lngLbound
        lngOutSideArray = lngUbound

        ' The pivot is a copy of the middle row's value, not an index, so swapping rows later does
        ' not move it.
        lngPartition = vntArray((lngLbound + lngUbound) / 2, intSortColumn)

        Do
            ' DoEvents lets UI events run partway through the sort. Nothing they trigger may read
            ' or change vntArray until the sort returns.
            Application.DoEvents()
            ' If you make an array from A to Z, this is a loop search
            ' an element larger than the sort value.
            ' But we do not look for an element larger than the sort value if an array is sorted from A to Z.
            If bntSortKey Then
                Do While vntArray(lngInsideArray, intSortColumn) < lngPartition
                    Application.DoEvents()
                    lngInsideArray = lngInsideArray + 1
                Loop
                ' If you make an array from A to Z, this is a loop search
                ' for an element smaller than the sort value.
                ' But we are not looking for an element smaller than the sort value if we are sorting the array from A to Z.
                Do While lngPartition < vntArray(lngOutSideArray, intSortColumn)
                    Application.DoEvents()
                    lngOutSideArray = lngOutSideArray - 1
                Loop
                ' If you sort the array from Z to A
            Else
                ' Here we are looking for an element smaller than the sort value.
                Do While vntArray(lngInsideArray, intSortColumn) > lngPartition
                    Application.DoEvents()
                    lngInsideArray = lngInsideArray + 1
                Loop
                ' Here we are looking for an element larger than the sort value.
                Do While lngPartition > vntArray(lngOutSideArray, intSortColumn)
                    Application.DoEvents()
                    lngOutSideArray = lngOutSideArray - 1
                Loop
            End If
            ' If the elements found do not violate the partition (left value
            ' less than or equal to the partition value),
            ' then replace them.
            If lngInsideArray < lngOutSideArray Then
                ' Do not change elements whose columns of elements match.
                ' We skip them.
                If vntArray(lngInsideArray, intSortColumn) <> vntArray(lngOutSideArray, intSortColumn) Then
                    ' Every column is swapped so each row stays together.
                    For intArrayColumn = LBound(vntArray, 2) To UBound(vntArray, 2)
                        Application.DoEvents()
                        ' Change the elements.
                        objSwap = vntArray(lngInsideArray, intArrayColumn)
                        vntArray(lngInsideArray, intArrayColumn) = vntArray(lngOutSideArray, intArrayColumn)
                        vntArray(lngOutSideArray, intArrayColumn) = objSwap
                    Next
                End If
                ' Correction of elements, so as not to compare an element with itself.
                lngInsideArray = lngInsideArray + 1
                lngOutSideArray = lngOutSideArray - 1
                ' If the lngInsideArray value matches the next item's lngOutSideArray value,
                ' then place the cursor on the next file element.
            ElseIf lngInsideArray = lngOutSideArray Then
                lngInsideArray = lngInsideArray + 1
                lngOutSideArray = lngOutSideArray - 1
            End If
        Loop Until lngInsideArray > lngOutSideArray

        ' Recursion call.
        ' Check if there are elements to the left of the pivot element.
        If lngLbound < lngOutSideArray Then Call PrcQuickSort(lngLbound, lngOutSideArray, intSortColumn, bntSortKey, vntArray)
        Application.DoEvents()
        ' Checking the elements to the right of the pivot element.
        If lngInsideArray < lngUbound Then Call PrcQuickSort(lngInsideArray, lngUbound, intSortColumn, bntSortKey, vntArray)

    End Sub

    Sub GetEDPath()
        Dim sql As String = "SELECT ProcessId, ExecutablePath, CommandLine FROM Win32_Process"
        Using searcher As New Management.ManagementObjectSearcher(sql)
            Using results As Management.ManagementObjectCollection = searcher.Get()
                Dim processes() As Process = Process.GetProcesses()
                Dim query = From p In processes
                            Join mo In results.Cast(Of Management.ManagementObject)() On p.Id Equals CInt(CUInt(mo("ProcessId")))
                            Select New With {.Process = p, .Path = DirectCast(mo("ExecutablePath"), String), .CommandLine = DirectCast(mo("CommandLine"), String)}
                For Each i In query
                    ' The anonymous row's ToString includes the process, path and command line, so
                    ' these checks search all three together. Only the first matching row is used,
                    ' and Game_Path stays unchanged when nothing matches.
                    If i.ToString.Contains("WatchDog") Then
                        If i.ToString.Contains("EliteDangerous64.exe") Then
                            ' The text between "/Executable" and "/ExecutableArgs" is cut down to
                            ' the folder. For the row text /Executable "C:\G\EliteDangerous64.exe"
                            ' /ExecutableArgs, the start skips the space and the quote, and the
                            ' length drops the exe name, the closing quote, the space and the
                            ' trailing backslash, leaving "C:\G".
                            Game_Path = Mid(i.ToString, InStr(i.ToString, "/Executable") + Len("/Executable") + 2, InStr(i.ToString, "/ExecutableArgs") - 2 - InStr(i.ToString, "/Executable") - Len("/Executable") - 2 - Len("EliteDangerous64.exe") - 1)
                            Save_VELRELIN_config()
                            Exit For
                        End If
                    End If
                Next
            End Using
        End Using
    End Sub

    Sub ChkEliteProcess()
        EDRun = False
        Try
            Dim processName As String = "EliteDangerous64.exe"
            ' Both "not running" and a failed query leave one core free and set Chk_NL_File.
            ' EDRun_last is only ever set here, never cleared.
            If GetObject("winmgmts:{impersonationLevel=impersonate}!\\.\root\cimv2").ExecQuery("select * from win32_process where name='" & processName & "'").Count = 0 Then
                EDRun = False
                Chk_NL_File = True
                UsedCPUCores = AvailCPUCores - 1
            Else
                EDRun_last = True
                EDRun = True
                UsedCPUCores = SelectedCPUCores
            End If
        Catch ex As Exception
            UsedCPUCores = AvailCPUCores - 1
            EDRun = False
            Chk_NL_File = True
        End Try

    End Sub
    Function ChkRelayProcess() As Boolean
        Try
            Dim processName As String = "VELRELIN-Relay.exe"
            If GetObject("winmgmts:{impersonationLevel=impersonate}!\\.\root\cimv2").ExecQuery("select * from win32_process where name='" & processName & "'").Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' A failed check counts as running, so NorriVan_start does not start a second copy.
            Return True
        End Try
    End Function

    Sub NorriVan_start()
        If Not ChkRelayProcess() Then
            EDDB_Status = "STARTING APP"
            Dim startInfo As New ProcessStartInfo()
            Dim MiningSites As String = ""
            If Player.Relay_MiningSites = True Then
                MiningSites = " -RESSites"
            Else
                MiningSites = ""
            End If
            ' Disposing the Process object releases only the handle; the started app keeps
            ' running.
            Using p As New Process()
                p.StartInfo.FileName = Path.Combine(AppPath, "VELRELIN-RELAY", "VELRELIN-Relay.exe")
                ' With a radius of 50 and mining sites on, the arguments are "-SR:50 -RESSites".
                p.StartInfo.Arguments = "-SR:" & Player.InformationSphere_Radius & MiningSites
                p.Start()
            End Using

        End If
    End Sub
End Module
