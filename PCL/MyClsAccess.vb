Imports System.IO

Namespace PCL

    Public NotInheritable Class MyClsAccessXML

        ''' <summary>
        ''' Reads an XML file into a DataSet and returns the named table, or Nothing when the file
        ''' holds no such table.
        ''' </summary>
        Public Shared Function XMLRead2(ByVal xmlFile As String, ByVal tableName As String) As DataTable
            Dim data As New DataSet
            data.ReadXml(xmlFile)
            Return data.Tables(tableName)
        End Function

    End Class

    Public NotInheritable Class MyClsAccessINI

        ''' <summary>
        ''' Returns the value of key in [section] of an INI file, or "" when either is missing. Names
        ''' are compared without regard to case.
        ''' </summary>
        Public Shared Function INIRead(ByVal iniFile As String, ByVal section As String, ByVal key As String) As String
            Dim inSection As Boolean
            For Each rawLine As String In File.ReadAllLines(iniFile)
                Dim line As String = rawLine.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    inSection = line.Substring(1, line.Length - 2).Trim().Equals(section, StringComparison.OrdinalIgnoreCase)
                ElseIf inSection AndAlso line.Contains("=") Then
                    Dim parts As String() = line.Split(New Char() {"="c}, 2)
                    If parts(0).Trim().Equals(key, StringComparison.OrdinalIgnoreCase) Then Return parts(1).Trim()
                End If
            Next
            Return ""
        End Function

    End Class

End Namespace
