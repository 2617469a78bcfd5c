Imports System.IO

''' <summary>
''' Numbered interface texts loaded from a CSV file next to the executable.
''' </summary>
Public Class MsgCatalog
    Private texty As New Dictionary(Of Integer, String)

    Default Public ReadOnly Property Item(ByVal n As Integer) As String
        Get
            If texty.ContainsKey(n) Then Return texty(n)
            ' An unknown number yields an empty string instead of throwing.
            Return ""
        End Get
    End Property

    Public Sub Load(ByVal lang As String)
        ' An empty code uses the UI culture: for example, "cs" selects Msg_cs.csv. A missing file
        ' falls back to Msg_en.csv.
        If lang = "" Then lang = Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName
        Dim adresar As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
        Dim soubor As String = Path.Combine(adresar, "Msg_" & lang & ".csv")
        If Not File.Exists(soubor) Then soubor = Path.Combine(adresar, "Msg_en.csv")
        texty.Clear()
        For Each radek As String In File.ReadAllLines(soubor, System.Text.Encoding.UTF8)
            Dim i As Integer = radek.IndexOf(";"c)
            ' "12;Some text" stores key 12 with value "Some text". Only the first semicolon
            ' splits, and a repeated key keeps its last value. A line without a semicolon or with
            ' a non-numeric key throws.
            texty(CInt(radek.Substring(0, i))) = radek.Substring(i + 1)
        Next
    End Sub
End Class
