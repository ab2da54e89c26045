Class Form1

    Private Sub CallKeyChk_Click(sender As Object, e As EventArgs) Handles CallKeyChk.Click
        Dim record As New SCB With {.Func_Code = FuncCode.Value, .SCB_ID = ScbId.Text, .Prod_ID = ProdId.Text}
        KeyChk(record)
        Dim lines As New List(Of String)
        AddFields(lines, record)
        Result.Lines = lines.ToArray()
    End Sub

    ''' <summary>Adds a "Name = value" line for each field of the record, the SCB_UTF16 block's fields included.</summary>
    Private Shared Sub AddFields(lines As List(Of String), record As Object)
        For Each field In record.GetType().GetFields()
            Dim value = field.GetValue(record)
            If TypeOf value Is SCB_UTF16 Then AddFields(lines, value) Else lines.Add(field.Name & " = " & value)
        Next
    End Sub
End Class
