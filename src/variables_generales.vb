''' <summary>
''' Shared, application-wide values: the selected client and contact codes, a state string, two
''' reload flags and the current client filter.
''' </summary>
Public Class variables_generales
    Public Shared nCode_Client As Integer
    Public Shared nCode_contact As Integer
    Public Shared sEtat As String = String.Empty
    Public Shared brecharger_ucClient As Boolean = False
    Public Shared brecharger_ucContact As Boolean = False
    Public Shared type_filtre_client As String
    Public Shared valeur_filtre_client As String
End Class
