''' <summary>
''' Reads the site assembly's own attributes, which App.vbproj sets.
''' </summary>
Public Class AssemblyInfo

    ''' <summary>
    ''' The footer note: product, version and copyright of the site assembly.
    ''' </summary>
    Public Shared Function GetApplicationFooterNote() As String
        Dim site As Assembly = GetType(AssemblyInfo).Assembly
        Dim product As String = site.GetCustomAttribute(Of AssemblyProductAttribute)().Product
        Dim copyright As String = site.GetCustomAttribute(Of AssemblyCopyrightAttribute)().Copyright
        Return product & " " & site.GetName().Version.ToString(3) & " " & copyright
    End Function

End Class
