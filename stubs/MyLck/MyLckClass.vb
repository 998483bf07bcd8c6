' Stand-in for the licence library MyLck, which can't be had here. ShowSrl computes a serial from
' this machine; IsCorrectKey refuses every key, so the licence and demo checks stay in force.
Public Class MyLckClass
    Public Function ShowSrl() As String
        Dim source As String = Environment.MachineName & "|" & Environment.ProcessorCount & "|" & Environment.OSVersion.ToString
        Dim hash As Byte() = System.Security.Cryptography.SHA1.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(source))
        Return BitConverter.ToString(hash, 0, 8).Replace("-", "")
    End Function

    Public Function IsCorrectKey(ByVal serial As String, ByVal key As String) As Boolean
        Return False
    End Function
End Class
