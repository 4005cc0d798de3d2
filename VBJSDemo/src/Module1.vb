Imports System
Imports Microsoft.VisualBasic

''' <summary>
''' Each Declare binds to a same-named export of the native PIEHid library, loaded on first call;
''' Integer here is 32-bit.
''' </summary>
Module Module1

    ''' <summary>
    ''' VID goes in by value; Data and count are ByRef, so the native call can write its results
    ''' back into the caller's variables.
    ''' </summary>
    Declare Function EnumeratePIE Lib "PIEHid" (ByVal VID As Integer, ByRef Data As Integer, ByRef count As Integer) As Integer
    Declare Function SetupInterface Lib "PIEHid" (ByVal hnd As Integer) As Integer
    Declare Sub CloseInterface Lib "PIEHid" (ByVal hnd As Integer)
    ''' <summary>
    ''' Data is ByRef Byte, so the native side receives the address of the byte that is passed.
    ''' </summary>
    Declare Function ReadData Lib "PIEHid" (ByVal hnd As Integer, ByRef Data As Byte) As Integer
    Declare Function WriteData Lib "PIEHid" (ByVal hnd As Integer, ByRef Data As Byte) As Integer
    Declare Function ReadLast Lib "PIEHid" (ByVal hnd As Integer, ByRef Data As Byte) As Integer
    Declare Function GetReadLength Lib "PIEHid" (ByVal hnd As Integer) As Integer
    Declare Function GetWriteLength Lib "PIEHid" (ByVal hnd As Integer) As Integer
    Declare Function ClearBuffer Lib "PIEHid" (ByVal hnd As Integer) As Integer
    Declare Sub CleanupInterface Lib "PIEHid" (ByVal hnd As Integer)

End Module
