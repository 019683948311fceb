' Wraps single calls to the ObberenWeb service. Each method builds a new CalneroWeb2014 client,
' gives it a WebProxy carrying the current user's default network credentials, makes one service
' call and returns its result. No state is kept between calls, and nothing is caught here, so any
' network or service exception reaches the caller.
Imports System.Net

Public Class clObberenWeb

    Function uGetAccountants() As DataSet
        Dim service As New ObberenWeb.CalneroWeb2014()
        Dim proxy As WebProxy = New WebProxy()

        proxy.Credentials = CredentialCache.DefaultCredentials
        service.Proxy = proxy
        Dim Result As DataSet = service.FindAccountants()
        Return Result

    End Function

    Function uGetDealers() As DataSet
        Dim service As New ObberenWeb.CalneroWeb2014()
        Dim proxy As WebProxy = New WebProxy()

        proxy.Credentials = CredentialCache.DefaultCredentials
        service.Proxy = proxy
        Dim Result As DataSet = service.FindDealers()
        Return Result

    End Function

    Sub uReportError(ByVal FromEmailAddress As String, ByVal Message As String, ByVal StackTrace As String)
        Dim service As New ObberenWeb.CalneroWeb2014()
        Dim proxy As WebProxy = New WebProxy()

        proxy.Credentials = CredentialCache.DefaultCredentials
        service.Proxy = proxy
        ' This call, like ReturnIndividualInstallKey, passes the two mCalneroWeb values ahead of
        ' the caller's own arguments.
        service.ErrorReport2(mCalneroWeb.CalneroVal, mCalneroWeb.CalneroVal2, FromEmailAddress, Message, StackTrace)
    End Sub

    Function GetBasicInstallKey() As String
        Dim service As New ObberenWeb.CalneroWeb2014()
        Dim proxy As WebProxy = New WebProxy()

        proxy.Credentials = CredentialCache.DefaultCredentials
        service.Proxy = proxy
        Dim NewInstallKey As String = service.ReturnIndividualInstallKey(mCalneroWeb.CalneroVal, mCalneroWeb.CalneroVal2)
        Return NewInstallKey

    End Function

End Class
