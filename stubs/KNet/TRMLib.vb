' Stand-in for the card reader library's TRMLib commands (KNet): the two that the set-up
' screen names when it writes the reader's firmware.
Namespace KNet

    Public Class TRMLib
        Public Enum eCmd As Byte
            eCmdWINT
            eCmdRINT
        End Enum
    End Class

End Namespace
