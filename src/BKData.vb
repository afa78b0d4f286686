''' <summary>
''' The FFWIN system settings that FFWINUpdate reads. A store keeps one cash register, so the
''' main register is always the one at position 1.
''' </summary>
Friend Class BKData
    Friend Class FFWINSystemSetting
        Friend Enum SystemSetting
            MainCashRegister
        End Enum

        Friend Function GetValue(ByVal Setting As SystemSetting) As Integer
            Return 1
        End Function
    End Class
End Class
