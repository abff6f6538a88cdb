' Stand-in for MsdnMag.CryptoRandom (no registry serves it): a Random whose numbers come from
' the framework's cryptographic generator.
Imports System.Security.Cryptography

Namespace Global.MsdnMag
    Public Class CryptoRandom
        Inherits Random

        Private ReadOnly rng As RandomNumberGenerator = RandomNumberGenerator.Create()

        Protected Overrides Function Sample() As Double
            Dim bytes(3) As Byte
            SyncLock rng
                rng.GetBytes(bytes)
            End SyncLock
            Return BitConverter.ToUInt32(bytes, 0) / (CDbl(UInteger.MaxValue) + 1.0)
        End Function

        Public Overrides Function [Next](minValue As Integer, maxValue As Integer) As Integer
            If minValue >= maxValue Then Return minValue
            Return minValue + CInt(Math.Floor(Sample() * (CLng(maxValue) - minValue)))
        End Function
    End Class
End Namespace
