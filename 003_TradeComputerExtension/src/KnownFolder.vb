''' <summary>
''' A list of shell folders without automatically assigned path.
''' The Guid is storing the folder-id.
''' </summary>
Public Class KnownFolder

    ''' <summary>
    ''' The location path for user\saved games
    ''' </summary>
    Public Shared ReadOnly SavedGames As Guid = New Guid("4C5C32FF-BB9D-43b0-B5B4-2D72E54EAAA4")

    ''' <summary>
    ''' Data source
    ''' </summary>
    ''' <remarks>https://msdn.microsoft.com/en-us/library/dd378457.aspx</remarks>
    Public Shared ReadOnly AppLocalData As Guid = New Guid("F1B32785-6FBA-4FCF-9D55-7B8E7F157091")

End Class
