' Reads the LastJournalTimeStamp attribute of the root's Player element from an XML file, giving
' an empty string when the file is missing or cannot be read.
Imports System
Imports System.IO
Imports System.Xml.Linq
Imports Newtonsoft.Json
Imports System.Windows.Forms
Partial Module MD_Player_Data

	Public Function Read_Player_Timestamp(CMDR_Path As String) As String
		Dim LastJournalTimeStamp As String = ""
		If Not File.Exists(CMDR_Path) Then
			Return LastJournalTimeStamp
		End If
		Try

			'   Player directory information
			Dim xmlDoc = XDocument.Load(CMDR_Path)
			' A missing Player element throws and is caught, returning the empty string.
			LastJournalTimeStamp = CType(xmlDoc.Root.Element("Player").Attribute("LastJournalTimeStamp"), String)

		Catch ex As Exception
			Return LastJournalTimeStamp
		End Try
		Return LastJournalTimeStamp
	End Function

End Module
