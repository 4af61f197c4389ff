''' <summary>
''' Stand-in for regedit's import of a .reg file, which can't be had here: each [key] line opens a
''' key and each "name"="string value" line under it is written with Microsoft.Win32.Registry
''' (under Mono, in $HOME/.mono/registry). Only string values, as the program's Database.reg uses.
''' </summary>
Module Regedit
    Sub Main(args As String())
        Dim key As String = Nothing
        For Each line As String In IO.File.ReadAllLines(args(0))
            line = line.Trim
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                key = line.Substring(1, line.Length - 2)
            ElseIf line.StartsWith("""") AndAlso line.Contains("""=""") AndAlso key IsNot Nothing Then
                Dim parts As String() = line.Substring(1, line.Length - 2).Split(New String() {"""="""}, 2, StringSplitOptions.None)
                Microsoft.Win32.Registry.SetValue(key, parts(0), parts(1))
            End If
        Next
    End Sub
End Module
