''' <summary>
''' Values the first stage of adding a bookmark hands to Form4.
''' </summary>
Module Module1
    ''' <summary>
    ''' The file to bookmark; empty for a web bookmark.
    ''' </summary>
    Public path As String
    ''' <summary>
    ''' The address of a web bookmark.
    ''' </summary>
    Public webpath As String
End Module
