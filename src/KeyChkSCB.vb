' Defines the memory layout of the one record exchanged with the native KeyChk library, and the
' entry point that passes it. The caller fills an SCB, passes it by reference to KeyChk, and reads
' the results back from the same structure. The nested UTF-16 block is marshalled inline at the
' end of the record.
Imports System.Runtime.InteropServices

Module KeyChkSCB
    ''' <summary>
    ''' Sequential Ansi layout gives each ByValTStr field a fixed byte count, so field order and
    ''' SizeConst values set the offsets the library reads. Reordering or resizing any field shifts
    ''' every field after it.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
    Public Structure SCB   '{Record for Communication Between Program and Library}
        Public Err_Code As Short
        Public Err_Status1 As Short
        Public Err_Status2 As Short
        Public Func_Code As Byte
        ''' <summary>
        ''' ByValTStr reserves SizeConst characters including the terminating null, so at most 4
        ''' characters of SCB_ID reach the library.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=5)> Public SCB_ID As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=9)> Public Prod_ID As String
        Public Reserved1 As Byte
        Public Feature_Flags As UShort
        Public Prod_Serial As UInteger
        Public Prod_PIN As UInteger
        Public Uses_Limit As Short
        Public Time_Limit As UShort
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=9)> Public ED_ASCII As String
        Public User_Data_01 As Byte
        Public User_Data_02 As Byte
        Public User_Data_03 As Byte
        Public User_Data_04 As Byte
        Public User_Data_05 As Byte
        Public User_Data_06 As Byte
        Public User_Data_07 As Byte
        Public User_Data_08 As Byte
        Public User_Data_09 As Byte
        Public User_Data_10 As Byte
        Public User_Data_11 As Byte
        Public User_Data_12 As Byte
        Public User_Data_13 As Byte
        Public User_Data_14 As Byte
        Public User_Data_15 As Byte
        Public User_Data_16 As Byte
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=6)> Public Reserved2 As String
        Public Lasered_ID_1 As Byte
        Public Lasered_ID_2 As Byte
        Public Lasered_ID_3 As Byte
        Public Lasered_ID_4 As Byte
        Public Lasered_ID_5 As Byte
        Public Lasered_ID_6 As Byte
        Public Lasered_ID_7 As Byte
        Public Lasered_ID_8 As Byte
        Public Renew_Used_Count As Byte
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=4)> Public Reserved3 As String
        ''' <summary>
        ''' This block is embedded by value, and its Unicode charset makes each string take two
        ''' bytes per character, so Reg_Name occupies 64 bytes.
        ''' </summary>
        Public scb_utf16 As SCB_UTF16
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Public Structure SCB_UTF16
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public Reg_Name As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public Reg_Company As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public Reg_Other As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=16)> Public Expire_Date As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=16)> Public Expire_Time As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=88)> Public Reserved4 As String
    End Structure

    ''' <summary>
    ''' ByRef lets the library write its results back into the caller's SCB during the call.
    ''' </summary>
    Public Declare Sub KeyChk Lib "KeyChk.dll" Alias "KeyChk" (ByRef KeyChkSCB As SCB)

End Module
