' GetLastPosition is compiled by both the relay and the main program (linked from its project).
Partial Module Files

    ''' <summary>
    ''' Any exception, such as one from Mid when a missing marker makes its length negative, ends in
    ''' the empty Catch and leaves StarID unchanged.
    ''' </summary>
    Public Sub GetLastPosition()

        Dim i As Long

        Dim startpos, HRNameEndPos, HRNamestart, Legend1Pos As Long
        Dim StarName As String
        Dim CurrentSystem As String


        Try

            Read_VELRELIN_config()
            EDLog_bestimmen()
            EDLog_auslesen()

            StarName = ""
            CurrentSystem = ""

            Dim searchA, searchB, searchS, searchBody As String, posA, posB, posS, posBody, posRP As Long

            'Welches Sternsystem-Flag?
            searchA = "StarPos:("
            searchB = "Body:"
            searchBody = "Pos:("
            searchS = " System:"


            ' Walks back from the last log line (ArNetLog is 0-based), so the first line holding "
            ' System:" that it meets is the newest one.
            For i = EDLog_AzGesamt To 1 Step -1

                'Aktuelles Sternsystem als Info für alle danach kommenden Einträge suchen
                If ArNetLog(i - 1).ToString().Contains(searchS) Then

                    posA = 0
                    posB = 0
                    posS = 0

                    posA = InStr(1, ArNetLog(i - 1), searchA)
                    posB = InStr(1, ArNetLog(i - 1), searchB)

                    If posA <> 0 Then

                        CurrentSystem = "System:"
                        posS = InStr(1, ArNetLog(i - 1), CurrentSystem)

                        startpos = posA - 2
                        HRNameEndPos = posB - 4
                        HRNamestart = posS - 2
                        Legend1Pos = InStr(1, ArNetLog(i - 1), ")km")

                        ' The name starts one character after "System:" ends and stops two
                        ' characters before "StarPos:(". With posS = 10 and posA = 30 it is the 10
                        ' characters from position 18 to 27.
                        StarName = UCase(Mid(ArNetLog(i - 1), posS + 8, startpos - posS - 8))

                    Else

                        CurrentSystem = "("
                        posBody = InStr(1, ArNetLog(i - 1), CurrentSystem)
                        posRP = InStr(1, ArNetLog(i - 1), searchBody)
                        HRNameEndPos = posB - 2
                        startpos = posRP - 2

                        Dim tmp As Long = InStr(Mid(ArNetLog(i - 1), posRP), ")") + posRP

                        ' The name is the text after the first "(" up to two characters before
                        ' "Body:". With posBody = 20 and posB = 35 it is the 12 characters from
                        ' position 21 to 32.
                        StarName = UCase(Mid(ArNetLog(i - 1), posBody + 1, HRNameEndPos - posBody - 1))

                    End If

                    CurrentSystem = UCase(StarName)

                    If CurrentSystem <> "" Then StarID = Stars_FindID(CurrentSystem)

                    ' Only the newest matching line is used. When no line matches, StarID keeps
                    ' its earlier value.
                    Exit For

                End If

            Next

        Catch ex As Exception

        End Try

    End Sub

End Module
