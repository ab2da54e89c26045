''' <summary>
''' Tests the SCB record's unmanaged layout, and that Form1's button shows the record's fields after
''' KeyChk has run on it.
''' </summary>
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
            ' Reg_Name reads back at byte 80, so it starts the UTF-16 block.
            Assert.Equal("AB", Marshal.PtrToStringUni(buffer + 80))
        Finally
            Marshal.FreeHGlobal(buffer)
        End Try
    End Sub

    <Fact>
    Public Sub ButtonShowsTheRecordThatKeyChkReturns()
        Using form As New Form1
            form.Show()
            form.FuncCode.Value = 7
            form.ScbId.Text = "ABCDEF"
            form.ProdId.Text = "PROD1"
            form.CallKeyChk.PerformClick()
            Dim lines = form.Result.Lines
            Assert.Contains("Err_Code = 1", lines)
            Assert.Contains("Func_Code = 7", lines)
            ' Six characters go in but four are expected, so the shown ID is cut to four.
            Assert.Contains("SCB_ID = ABCD", lines)
            Assert.Contains("Prod_ID = PROD1", lines)
            ' Fields of the nested block appear as their own lines.
            Assert.Contains("Reg_Name = ", lines)
        End Using
    End Sub
End Class
