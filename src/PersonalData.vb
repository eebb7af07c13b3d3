''' <summary>
''' The details and the document of a .wrf file; DESIGN.md's table says where each field is shown.
''' </summary>
Public Class PersonalData
    Public FirstName As String
    Public LastName As String
    Public Apartment As String
    Public Street As String
    Public HomePhone As String
    Public CellPhone As String
    Public Spouse As String
    Public ZipCode As String
    Public richtextbox2 As String
End Class
