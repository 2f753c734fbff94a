''' <summary>
''' Supplies shared configuration: a server host list that is built on first use, URIs built from
''' that list by index, a VAT rate lookup, and a stored key string. Each URI function reads Servers,
''' so the first such call fills the list, and callers need no set-up call.
''' </summary>
Public Class Helper

    Private Shared Ports() As Integer = {80, 5101}
    Private Const rsa As String = "MIIBIDANBgkqhkiG9w0BAQEFAAOCAQ0AMIIBCAKCAQEAnpcHeAzDcVJ5HhyNYd7x/qOcZlCdB56kA9553BXSQgr1lRkv8dHgMcLIU1o6xgZCVvxbxWd5HMP1hsLKtCybsm2l00Od4HP+Jz0JVo5XDML73+qEGaujBDT5nY4UIrNatOAg3s01L9bLcb9m+SS9NALh/I+VWx0H/ZrUb4Pv5MPL+dB8ffI16UIijKXX3y41Fuu2/Zs72xHWsfeLxCiXNpORGOC+r7yPYEtu39Nd+NQ1syyoOQjdchwDfXJI/vmZH4vVinXkTSwQNVExSKpMbfoyNEM0NH7AD8Co/dBqBVLcNKgtuap6704tgvq04O0ZOBbyFL8IflrVdAKrySqNPwIBAw=="

    Protected Friend Shared _Servers As List(Of String)
    Public Shared ReadOnly Property Servers As List(Of String)
        Get

            ' Checking for Nothing means the two defaults are added only on the first read.
            ' Because _Servers is Protected Friend, a list assigned to it before that read is kept
            ' and no defaults are added.
            If Equals(_Servers, Nothing) Then

                _Servers = New List(Of String)

                _Servers.Add("server1.example")
                _Servers.Add("server2.example")

            End If

            Return _Servers
        End Get
    End Property

    ''' <summary>
    ''' Statuses 0 and 2 share one rate, status 3 has its own, and other statuses give 0. Country 1
    ''' returns 0.19 whatever the status or date. Any other country returns 0, the Decimal default.
    ''' </summary>
    Public Shared Function Vat(ByVal Country As Short, ByVal TaxStatus As Short, ByVal Day As Date) As Decimal

        Select Case Country

            Case 0

                Select Case TaxStatus

                    Case 0, 2

                        ' The comparison is strict, so a Day equal to the cutoff gets the later
                        ' rate. For example, TaxStatus 2 on that day returns 0.24.
                        If Day < #06/01/2016# Then
                            Vat = 0.23D
                        Else
                            Vat = 0.24D
                        End If

                    Case 3

                        If Day < #06/01/2016# Then
                            Vat = 0.08D
                        Else
                            Vat = 0.17D
                        End If

                    Case Else
                        Vat = 0

                End Select

            Case 1
                Vat = 0.19D

            Case Else

        End Select


    End Function
    Public Shared Function ActivationServer(ByVal idx As Short) As Uri
        ' Item throws ArgumentOutOfRangeException when idx is outside 0 to Count-1. With the
        ' default list, only 0 and 1 work.
        Return New Uri(String.Format("http://{0}:5005", Servers.Item(idx)))
    End Function

    Public Shared Function RouteServer(ByVal idx As Integer) As Uri
        Return New Uri(String.Format("http://{0}:5101", Servers.Item(idx)))
    End Function

    Public Shared Function MapServer(ByVal idx As Integer) As Uri
        ' Builds the same URI as RouteServer for the same idx, on port 5101.
        Return New Uri(String.Format("http://{0}:5101", Servers.Item(idx)))
    End Function


    Public Shared Function RSAKey() As String
        Return rsa
    End Function

End Class
