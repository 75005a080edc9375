Module modMain

    ' Set in Form1_Load to the folder that holds the extracted template.
    Public strProgramDataFolder As String

    Public Sub KillApp()
        End
    End Sub

    ' Returns the text between startMarker and endMarker; an empty or missing endMarker means
    ' to the end of the text, and a missing startMarker gives an empty string.
    Public Function GetStringPart(ByVal strText As String, ByVal strStartMarker As String, ByVal strEndMarker As String, ByVal blnIncludeMarkers As Boolean) As String
        Dim intStart As Integer = strText.IndexOf(strStartMarker)
        If intStart = -1 Then Return ""

        Dim intFrom As Integer = intStart + strStartMarker.Length
        Dim intEnd As Integer = -1
        If strEndMarker <> "" Then intEnd = strText.IndexOf(strEndMarker, intFrom)
        If intEnd = -1 Then
            intEnd = strText.Length
        ElseIf blnIncludeMarkers Then
            intEnd += strEndMarker.Length
        End If

        If blnIncludeMarkers Then intFrom = intStart
        Return strText.Substring(intFrom, intEnd - intFrom)
    End Function

End Module
