''' <summary>
''' The program-wide values that forms, dialogs and tests read and set: one WebClient, the loaded
''' Dizionario, versions, paths, registration id, licence text and state flags.
''' </summary>
Module Variabili
    Public WC As New System.Net.WebClient
    Public Dic As Dizionario

    Public SC_Ver As String
    Public SC_Path As String
    Public JC_Path As String
    Public JC_ID As String
    Public JC_exp As String
    Public JC_User As String
    Public JC_Web_LastVersion As String
    Public JC_Local_Installed_Version As String

    Public Expired As Boolean
    Public RecState As Boolean
    Public PendingState As Boolean
End Module
