Module Csv
    ''' <summary>
    ''' Writes the header line, then one line for each row with every field quoted.
    ''' </summary>
    Sub WriteFile(path As String, header As String, rows As IEnumerable(Of String()))
        IO.File.WriteAllLines(path, {header}.Concat(rows.Select(Function(fields) String.Join(",",
            fields.Select(Function(field) """" & field.Replace("""", """""") & """")))))
    End Sub
End Module
