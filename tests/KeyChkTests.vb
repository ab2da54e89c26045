Public Class KeyChkTests

    <Fact>
    Public Sub RecordIs512BytesWithTheUtf16BlockAtByte80()
        Dim record As New SCB
        record.scb_utf16.Reg_Name = "AB"
        Assert.Equal(512, Marshal.SizeOf(record))
        Assert.Equal(80, Marshal.OffsetOf(GetType(SCB), "scb_utf16").ToInt32())
        Dim buffer = Marshal.AllocHGlobal(512)
        Try
            Marshal.StructureToPtr(record, buffer, False)
            Assert.Equal("AB", Marshal.PtrToStringUni(buffer + 80))
        Finally
            Marshal.FreeHGlobal(buffer)
        End Try
    End Sub
End Class
