''' <summary>
''' The build's task that writes the page's static HTML (Source) into a Win32 resource file (Target)
''' for the compiler to embed: the empty entry that opens every .res file, then the text as a
''' resource of type 0xEBB and id 101, where ASP.sg_sgamendment_aspx reads it.
''' </summary>
Public Class WriteStringResource
    Inherits Microsoft.Build.Utilities.Task

    <Microsoft.Build.Framework.Required> Public Property Source As String

    <Microsoft.Build.Framework.Required> Public Property Target As String

    Public Overrides Function Execute() As Boolean
        Dim data As Byte() = System.IO.File.ReadAllBytes(Source)
        Using writer As New System.IO.BinaryWriter(System.IO.File.Create(Target))
            WriteHeader(writer, 0, 0, 0)
            WriteHeader(writer, data.Length, &HEBB, 101)
            writer.Write(data)
        End Using
        Return True
    End Function

    ' DataSize, HeaderSize, type and name as ordinals, DataVersion, MemoryFlags, LanguageId, Version, Characteristics.
    Private Shared Sub WriteHeader(ByVal writer As System.IO.BinaryWriter, ByVal dataSize As Integer, ByVal type As UShort, ByVal id As UShort)
        writer.Write(dataSize)
        writer.Write(32)
        writer.Write(&HFFFFUS)
        writer.Write(type)
        writer.Write(&HFFFFUS)
        writer.Write(id)
        writer.Write(0)
        writer.Write(0US)
        writer.Write(0US)
        writer.Write(0)
        writer.Write(0)
    End Sub
End Class
