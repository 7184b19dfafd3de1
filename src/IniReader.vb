Imports System.IO
Imports System.Text

Namespace workIni

    ''' <summary>
    ''' Reads and writes a plain ini file: [section] lines followed by key=value lines. Every call
    ''' reads the file from disk and every change writes it back at once, so two readers on the same
    ''' file see each other's writes. A missing file reads as empty and is created by the first write.
    ''' </summary>
    Public Class IniReader
        Private ReadOnly cesta As String

        Public Sub New(ByVal path As String)
            cesta = path
        End Sub

        ''' <summary>The stored text, or defaultValue where the file, the section or the key is missing.</summary>
        Public Function ReadString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
            Dim řádky As List(Of String) = Načíst()
            Dim i As Integer = NajdiKlíč(řádky, section, key)
            If i < 0 Then Return defaultValue
            Return řádky(i).Substring(řádky(i).IndexOf("="c) + 1)
        End Function

        ''' <summary>The stored whole number, or defaultValue where there is none.</summary>
        Public Function ReadInteger(ByVal section As String, ByVal key As String, ByVal defaultValue As Integer) As Integer
            Dim hodnota As Integer
            If Integer.TryParse(ReadString(section, key, ""), hodnota) Then Return hodnota
            Return defaultValue
        End Function

        ''' <summary>The stored True or False, or defaultValue where there is none.</summary>
        Public Function ReadBoolean(ByVal section As String, ByVal key As String, ByVal defaultValue As Boolean) As Boolean
            Dim hodnota As Boolean
            If Boolean.TryParse(ReadString(section, key, ""), hodnota) Then Return hodnota
            Return defaultValue
        End Function

        ''' <summary>Stores the value as its text, creating the file, the section or the key as needed.</summary>
        Public Sub Write(ByVal section As String, ByVal key As String, ByVal value As Object)
            Dim řádky As List(Of String) = Načíst()
            Dim záznam As String = key & "=" & CStr(value)
            Dim i As Integer = NajdiKlíč(řádky, section, key)
            Dim začátek As Integer = NajdiSekci(řádky, section)
            If i >= 0 Then
                řádky(i) = záznam
            ElseIf začátek >= 0 Then
                řádky.Insert(KonecSekce(řádky, začátek), záznam)
            Else
                řádky.Add("[" & section & "]")
                řádky.Add(záznam)
            End If
            Uložit(řádky)
        End Sub

        Public Sub DeleteKey(ByVal section As String, ByVal key As String)
            Dim řádky As List(Of String) = Načíst()
            Dim i As Integer = NajdiKlíč(řádky, section, key)
            If i < 0 Then Exit Sub
            řádky.RemoveAt(i)
            Uložit(řádky)
        End Sub

        ''' <summary>Removes the section with all its keys.</summary>
        Public Sub DeleteSection(ByVal section As String)
            Dim řádky As List(Of String) = Načíst()
            Dim začátek As Integer = NajdiSekci(řádky, section)
            If začátek < 0 Then Exit Sub
            řádky.RemoveRange(začátek, KonecSekce(řádky, začátek) - začátek)
            Uložit(řádky)
        End Sub

        ''' <summary>The names of all sections, in the order of the file.</summary>
        Public Function GetSectionNames() As String()
            Return (From řádek In Načíst() Where JeSekce(řádek) Select NázevSekce(řádek)).ToArray()
        End Function

        Private Function NajdiKlíč(ByVal řádky As List(Of String), ByVal section As String, ByVal key As String) As Integer
            Dim začátek As Integer = NajdiSekci(řádky, section)
            If začátek < 0 Then Return -1
            For i As Integer = začátek + 1 To KonecSekce(řádky, začátek) - 1
                Dim rovnítko As Integer = řádky(i).IndexOf("="c)
                If rovnítko > 0 AndAlso řádky(i).Substring(0, rovnítko).Trim() = key Then Return i
            Next
            Return -1
        End Function

        Private Shared Function NajdiSekci(ByVal řádky As List(Of String), ByVal section As String) As Integer
            Return řádky.FindIndex(Function(řádek) JeSekce(řádek) AndAlso NázevSekce(řádek) = section)
        End Function

        ''' <summary>The index of the line after the section's last line.</summary>
        Private Shared Function KonecSekce(ByVal řádky As List(Of String), ByVal začátek As Integer) As Integer
            Dim i As Integer = začátek + 1
            Do While i < řádky.Count AndAlso Not JeSekce(řádky(i))
                i += 1
            Loop
            Return i
        End Function

        Private Shared Function JeSekce(ByVal řádek As String) As Boolean
            Return řádek.Trim().StartsWith("[") AndAlso řádek.Trim().EndsWith("]")
        End Function

        Private Shared Function NázevSekce(ByVal řádek As String) As String
            Return řádek.Trim().Substring(1, řádek.Trim().Length - 2)
        End Function

        Private Function Načíst() As List(Of String)
            If Not File.Exists(cesta) Then Return New List(Of String)
            Return New List(Of String)(File.ReadAllLines(cesta, Encoding.UTF8))
        End Function

        Private Sub Uložit(ByVal řádky As List(Of String))
            File.WriteAllLines(cesta, řádky, New UTF8Encoding(False))
        End Sub
    End Class

End Namespace
