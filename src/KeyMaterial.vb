''' <summary>
''' Holds a 16-byte key and a 16-byte IV. New Byte(15) allocates indexes 0 to 15, so 16 bytes.
''' </summary>
Public NotInheritable Class KeyMaterial
    ' Placeholder: supply the 16-byte key.
    Private keyBytes As Byte() = New Byte(15) {}
    ' Placeholder: supply the 16-byte initialization vector.
    Private ivBytes As Byte() = New Byte(15) {}
End Class
