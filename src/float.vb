Public Class Float
''' <summary>
''' BinaryWriter stores the Single's four bytes low byte first. mem.Length bounds the read because
''' GetBuffer can return a larger array, and reading backwards yields big-endian hex, so 1.0 becomes
''' "3F800000".
''' </summary>
Public Function FloatToHex(ByVal F As Single) As String
    Dim bytes As Byte()
    Dim i, length As Integer
    Dim mem As New System.IO.MemoryStream
    Dim writer As New System.IO.BinaryWriter(mem)
    writer.Write(F)
    writer.Flush()
    length = mem.Length
    bytes = mem.GetBuffer
    writer.Close()
    mem.Close()
    Dim Hex As String = ""
    For i = length - 1 To 0 Step -1
        Hex = Hex & Right("00" & Conversion.Hex(bytes(i)), 2)
    Next
    Return Hex
End Function
Public Function HexToFloat(ByVal H As String) As Single
    Dim Fl As Single
    ' Only the last eight characters are read, so the leading copy of H is dropped and "3F8" acts
    ' as "000003F8"; longer input uses its last eight digits.
    Select Case H.Length
        Case 1
            H = H & "0000000" & H
        Case 2
            H = H & "000000" & H
        Case 3
            H = H & "00000" & H
        Case 4
            H = H & "0000" & H
        Case 5
            H = H & "000" & H
        Case 6
            H = H & "00" & H
        Case 7
            H = H & "0" & H
    End Select
    Dim bytes(3) As Byte
    bytes(0) = Convert.ToByte(H.Substring(H.Length - 2, 2), 16)
    bytes(1) = Convert.ToByte(H.Substring(H.Length - 4, 2), 16)
    bytes(2) = Convert.ToByte(H.Substring(H.Length - 6, 2), 16)
    bytes(3) = Convert.ToByte(H.Substring(H.Length - 8, 2), 16)
    Fl = BitConverter.ToSingle(bytes, 0)
    Return Fl
End Function
End Class
