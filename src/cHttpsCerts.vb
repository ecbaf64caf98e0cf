' Installs, at most once, a process-wide certificate policy whose check returns True for every
' server certificate, whatever problem code it reports.
Option Explicit On
Option Strict On

Imports System.Net
Imports System.Security.Cryptography.X509Certificates

Public Class cTrustAllCertificatePolicy
    Implements ICertificatePolicy

    Public Function CheckValidationResult(ByVal srvPoint As ServicePoint, ByVal certificate As X509Certificate, ByVal request As WebRequest, ByVal certificateProblem As Integer) As Boolean Implements ICertificatePolicy.CheckValidationResult
        Return True
    End Function

End Class

Public Class cHttpsCerts

    Private Shared m_bHandlerAdded As Boolean = False

    Public Shared Sub HandleCert()
        If Not m_bHandlerAdded Then
            ServicePointManager.CertificatePolicy = New cTrustAllCertificatePolicy()
            ' Set after the assignment so that later calls leave the installed policy as it is.
            m_bHandlerAdded = True
        End If
    End Sub

End Class
