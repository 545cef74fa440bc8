''' <summary>
''' Answers whether this machine has a network connection up (any interface other than
''' loopback).
''' </summary>
Public Module InternetConnectionCheck

    Public Function IsInternetConnected() As Boolean
        Return System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
    End Function
End Module
