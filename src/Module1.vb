Imports System.Math

Module Module1
    Public ID, SetID, Controllernum, Controllerindex, CANBAUT, ADDRESS, CmdLenth As Integer
    Public FACTORY_BVH, FACTORY_BVL, FACTORY_CHH, FACTORY_CHL, FACTORY_DHH, FACTORY_DHL, ZERO, IndexofReal As Integer
    Public Chinese As Boolean
    Public HiByte, LoByte, flag_checking, flag_clear, buscmd As Byte
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 49153 bytes.
    ''' </summary>
    Public flashback(49152) As Byte
End Module
