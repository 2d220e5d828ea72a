''' <summary>
''' The program's texts are written in Serbian Latin. Translate gives them in Serbian Cyrillic when
''' AppSettings.LanguageIndex is 0 and leaves them as they are when it is 1.
''' </summary>
Public Module TextConversion

    Const Latin As String = "ABVGDĐEŽZIJKLMNOPRSTĆUFHCČŠabvgdđežzijklmnoprstćufhcčš"
    Const Cyrillic As String = "АБВГДЂЕЖЗИЈКЛМНОПРСТЋУФХЦЧШабвгдђежзијклмнопрстћуфхцчш"

    ' lj, nj and dž are one letter each in Cyrillic.
    ReadOnly Digraphs As String() = {"lj", "nj", "dž"}
    Const DigraphLetters As String = "љњџ"

    ''' <param name="Unused">Callers pass Nothing; it changes nothing.</param>
    Public Function Translate(Source As String, Optional Unused As Object = Nothing) As String

        If AppSettings.LanguageIndex <> 0 OrElse Source Is Nothing Then Return Source

        Dim Result As New System.Text.StringBuilder
        Dim i As Integer = 0

        While i < Source.Length

            Dim Digraph As Integer = -1

            If i + 1 < Source.Length Then Digraph = Array.IndexOf(Digraphs, Source.Substring(i, 2).ToLowerInvariant())

            If Digraph >= 0 Then

                Dim Letter As Char = DigraphLetters(Digraph)
                Result.Append(If(Char.IsUpper(Source(i)), Char.ToUpperInvariant(Letter), Letter))
                i += 2

            Else

                Dim Position As Integer = Latin.IndexOf(Source(i))
                Result.Append(If(Position >= 0, Cyrillic(Position), Source(i)))
                i += 1

            End If

        End While

        Return Result.ToString()

    End Function

End Module
