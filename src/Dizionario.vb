''' <summary>
''' The program's texts in every language. The text is a table, one line a key: the key, then its
''' text in each language, separated by tabs. The first line names the languages after the
''' first column.
''' </summary>
Public Class Dizionario
    Private Lingue() As String = {}
    Private Testi As New Dictionary(Of String, String())

    Public Property LanguageName As String = ""

    Public Sub New(ByVal Text As String)
        Dim Righe() As String = Split(Text, vbCrLf)
        If Trim(Righe(0)) = "" Then Exit Sub
        Lingue = Split(Righe(0), vbTab).Skip(1).ToArray()
        LanguageName = Lingue(0)
        For i = 1 To UBound(Righe)
            Dim Campi() As String = Split(Righe(i), vbTab)
            If Campi(0) <> "" Then Testi(Campi(0)) = Campi
        Next
    End Sub

    Public ReadOnly Property Languages As String()
        Get
            Return Lingue
        End Get
    End Property

    ''' <summary>
    ''' The key's text in the current language, or the key itself where the table lacks it.
    ''' </summary>
    Public Function Translate(ByVal Key As String) As String
        Dim k As Integer = Array.IndexOf(Lingue, LanguageName) + 1
        Dim Campi() As String = Nothing
        If k > 0 AndAlso Testi.TryGetValue(Key, Campi) AndAlso k < Campi.Length Then Return Campi(k)
        Return Key
    End Function

    ''' <summary>
    ''' Sets the text of the control and of every control inside it from its Tag.
    ''' </summary>
    Public Sub TranslateForm(ByVal C As Control)
        If TypeOf C.Tag Is String AndAlso C.Tag <> "" Then C.Text = Translate(C.Tag)
        For Each Figlio As Control In C.Controls
            TranslateForm(Figlio)
        Next
    End Sub
End Class
