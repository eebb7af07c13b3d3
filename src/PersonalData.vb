''' <summary>
''' The details and the document of a .wrf file. The field names are the file's XML element names;
''' Form1.OpenFromPath and WC.Button2_Click show which detail each field holds.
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
