''' <summary>
''' Holds values shared by both forms: wahl carries the option choice and curdir the program
''' directory.
''' </summary>
Module Module1

    Public wahl As Byte
    Public wahl1 As Byte
    Public wahl2 As Byte
    Public wahl3 As Byte
    Public curdir As String


End Module
