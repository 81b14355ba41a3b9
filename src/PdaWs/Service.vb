Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PdaWs

    ''' <summary>
    ''' SOAP client proxy whose calls go over HTTP to the address set in the constructor, using the
    ''' binding named in this attribute.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://service.example/")> _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            ' The endpoint comes from WS_YOL when the proxy is built, and setting Url afterwards
            ' redirects later calls.
            Me.Url = WS_YOL
        End Sub

        ''' <summary>
        ''' A document/literal wrapped call, so the SOAP action and both namespaces must match what
        ''' the server expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/SQL_WEB_Komut", RequestNamespace:="http://service.example/", ResponseNamespace:="http://service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SQL_WEB_Komut(ByVal sq As String, ByVal TabloName As String) As String
            ' Counts failed attempts, so the remote call is made at most three times.
            Dim errorControl As Long = 0
            Do While (errorControl < 3)
                Dim results() As Object
                Try
                    results = Me.Invoke("SQL_WEB_Komut", New Object() {sq, TabloName})
                    ' On success, the first element of the response array is returned as the
                    ' string result.
                    Return CType(results(0), String)
                Catch exc As Exception
                    ' Every exception type is caught and counted, so non-network errors are
                    ' retried too.
                    errorControl = (errorControl + 1)
                    Continue Do
                End Try
            Loop
            ' Reached only after three failures, and the empty string returned next looks the same
            ' to callers as an empty server reply.
            MessageBox.Show("3 Tekrar Denemesi Başarısız. Bağlantıyı Kontrol Ediniz.")
            Return ""
        End Function

        Public Function BeginSQL_WEB_Komut(ByVal sq As String, ByVal TabloName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the call asynchronously without any retry, and the returned IAsyncResult must
            ' be passed to EndSQL_WEB_Komut.
            Return Me.BeginInvoke("SQL_WEB_Komut", New Object() {sq, TabloName}, callback, asyncState)
        End Function

        Public Function EndSQL_WEB_Komut(ByVal asyncResult As System.IAsyncResult) As String
            ' Errors from the asynchronous call surface here rather than being retried or shown in
            ' a message box.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function
    End Class

End Namespace
