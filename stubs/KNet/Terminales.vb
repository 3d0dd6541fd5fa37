' Plain stand-in for the reader library's network and biometric terminal classes (KNet):
' TCPClient, BioNet and BioKSP. No terminal is reachable here, so every call answers a
' non-zero code. Nothing in this version creates these classes.
Namespace KNet

    Public Class TCPClient
        Public Event DataReceived(ByVal sData As String)
    End Class

    Public Class BioNet
        Private Const NO_TERMINAL As Byte = 1

        Public Function OpenPortCom(ByVal iCommPort As Byte, ByVal sSettings As String) As Byte
            Return NO_TERMINAL
        End Function
        Public Function SetUpBiomax2(ByVal iMode As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function GetFirmwareVersion3() As Byte
            Return NO_TERMINAL
        End Function
        Public Function GetConfig(ByVal iParam As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function SetConfig(ByVal iParam As Byte, ByVal iVal As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function GetConfigNet(ByVal iParam As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function SetConfigNet(ByVal iParam As Byte, ByVal sVal As String) As Byte
            Return NO_TERMINAL
        End Function
        Public Function FactoryConfig(ByVal iWhich As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function ApplyConfig() As Byte
            Return NO_TERMINAL
        End Function
    End Class

    Public Class BioKSP
        Private Const NO_TERMINAL As Byte = 1

        Public Function GetFirmwareVersion3(ByVal iAppId As Byte, ByVal iNodeId As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function GetConfig(ByVal iAppId As Byte, ByVal iNodeId As Byte, ByVal iParam As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function SetConfig(ByVal iAppId As Byte, ByVal iNodeId As Byte, ByVal iParam As Byte, ByVal iVal As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function GetConfigNet(ByVal iAppId As Byte, ByVal iNodeId As Byte, ByVal iParam As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function SetConfigNet(ByVal iAppId As Byte, ByVal iNodeId As Byte, ByVal iParam As Byte, ByVal sVal As String) As Byte
            Return NO_TERMINAL
        End Function
        Public Function FactoryConfig(ByVal iAppId As Byte, ByVal iNodeId As Byte, ByVal iWhich As Byte) As Byte
            Return NO_TERMINAL
        End Function
        Public Function ApplyConfig(ByVal iAppId As Byte, ByVal iNodeId As Byte) As Byte
            Return NO_TERMINAL
        End Function
    End Class

End Namespace
