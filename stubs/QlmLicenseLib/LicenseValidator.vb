' Stand-in for the licence library (namespace QlmLicenseLib). It stands for a licence server and
' always refuses: no key validates, no feature is enabled and no latest version is given.
Namespace QlmLicenseLib

    Public Class LicenseValidator
        Private ReadOnly _license As New QlmLicense()

        Public ReadOnly Property QlmLicense As QlmLicense
            Get
                Return _license
            End Get
        End Property

        Public Function ValidateLicenseAtStartup(ByVal computerID As String, ByRef isTrialExpired As Boolean, ByRef message As String) As Boolean
            message = "No valid license was found."
            Return False
        End Function

        Public Function ValidateLicense(ByVal licenseKey As String) As Boolean
            Return False
        End Function
    End Class

    Public Class QlmLicense
        Public Function IsFeatureEnabledEx(ByVal featureSet As Integer, ByVal feature As Integer) As Boolean
            Return False
        End Function

        Public Function GetLatestVersion(ByVal webServiceUrl As String, ByVal major As Integer, ByVal minor As Integer, ByVal build As Integer,
                                         ByRef errorMessage As String, ByRef email As String, ByRef referenceUrl As String) As String
            errorMessage = "The license server refused the request."
            Return String.Empty
        End Function
    End Class

End Namespace
