''' <summary>
''' Module-level globals shared by forms and classes: data-class instances, last SQL text, folder
''' paths, processor ID.
''' </summary>
Module basDesc
    ' Customer Class
    Public Customer_Class As Customer_c
    Public Appointment_Class As Appointment_c
    Public License_Class As License_c

    Public Access_Exec As String
    Public AppPath As String
    Public DataPath As String
    Public CPU_ID As String

End Module
