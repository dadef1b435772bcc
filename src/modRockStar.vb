''' <summary>
''' Binds three native routines from LTPKAPI.DLL; the third takes a Guid by reference and a byte
''' buffer.
''' </summary>
Module modRockStar

    Declare Function SKAPIInitialize Lib "LTPKAPI.DLL" () As Short

    Declare Sub SKAPIClose Lib "LTPKAPI.DLL" ()

    Declare Function SKAPIGetUserData Lib "LTPKAPI.DLL" (ByRef DevelopID As System.Guid, ByVal readPwd As Integer, ByVal buffer() As Byte) As Short

End Module
