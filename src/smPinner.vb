Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Public Class smPinner

#Region " Variables "

    ''' <summary>
    ''' Starts as True, so if setup fails or no pin verb is found, Pin refuses with "Already
    ''' Pinned".
    ''' </summary>
    Private _isPinned As Boolean = True
    Private _PinDirectory As String = ""
    Private _PinFile As String = ""
    Private _winShell As Object = Nothing
    Private _winShellNS As Object = Nothing
    Private _winShellFile As Object = Nothing


#End Region

#Region " Properties "

    Public ReadOnly Property IsPinned As Boolean
        Get
            Return _isPinned
        End Get
    End Property

#End Region

#Region " Methods "

    Public Sub New(ByVal PinDirectory As String, ByVal PinFile As String)
        ' Trim throws if either argument is Nothing, so both must be non-null strings.
        _PinDirectory = PinDirectory.Trim
        _PinFile = PinFile.Trim
        ' The folder namespace must exist before InitPinFile, because ParseName is called on it.
        ' Events raised while New runs fire before a caller can attach handlers.
        If InitNameSpace() Then
            If InitPinFile() Then
                checkPinned()
            End If
        End If
    End Sub

    Private Function InitNameSpace() As Boolean

        Try
            _winShell = CreateObject("Shell.Application")
        Catch ex As Exception
            RaiseEvent onError("Error Initializing Shell")
            Return False
        End Try

        'we still have a shell
        If Not _PinDirectory = "" Then


            'see if the dir has a trailing backslah if so remove it
            If _PinDirectory.Substring(_PinDirectory.Length - 1) = "\" Then
                _PinDirectory = _PinDirectory.Substring(0, _PinDirectory.Length - 1)
            End If

            Try
                'make sure the Pin directory exists
                If Not IO.Directory.Exists(_PinDirectory) Then
                    RaiseEvent onError("Pin Directory does not exist")
                    Return False
                End If

                'Create the namespace for the Pin directory
                _winShellNS = _winShell.Namespace(_PinDirectory)
                If _winShellNS Is Nothing Then
                    RaiseEvent onError("Pin Directory Error")
                    Return False
                End If



            Catch ex As Exception
                RaiseEvent onError("Pin Directory Error")
                Return False
            End Try

        Else
            'the pin directory was blank
            RaiseEvent onError("Pin Directory Error")
            Return False
        End If

        Return True

    End Function

    Private Function InitPinFile() As Boolean
        If Not _PinFile = "" Then

            Try

                'make sure the file to be pinned actually exists
                If Not IO.File.Exists(_PinDirectory & "\" & _PinFile) Then
                    RaiseEvent onError("Pin File does not exist")
                    Return False
                End If

                'Create a namespace item of the file to be pinned
                _winShellFile = _winShellNS.ParseName(_PinFile)
                If _winShellFile Is Nothing Then
                    RaiseEvent onError("Pin File Error")
                    Return False
                End If

            Catch ex As Exception
                RaiseEvent onError("Pin File Error")
                Return False
            End Try
        Else
            RaiseEvent onError("Pin File Error")
            Return False
        End If

        Return True

    End Function

    'call this to initialize the class and check the pinned status
    Public Sub checkPinned()
        Dim objtemp As Object

        Try
            ' If setup failed, _winShellFile is Nothing and this late-bound call throws, which is
            ' reported as "Pin Check Error".
            For Each objtemp In _winShellFile.Verbs()
                'this next bit seems to be language dependant and may need to be changed in future
                If objtemp.Name = "P&in to Start menu" _
                Or objtemp.Name = "Pin to Start Men&u" Then
                    ' A pin verb being offered is taken to mean the file is not pinned yet.
                    _isPinned = False
                    RaiseEvent onUnPinned()
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            RaiseEvent onError("Pin Check Error")
            Exit Sub
        End Try
        _isPinned = True
        RaiseEvent onPinned()
    End Sub


    Public Sub Pin()
        ' This uses the state from the last checkPinned or Pin/UnPin call and does not query the
        ' shell again.
        If _isPinned Then
            RaiseEvent onError("Already Pinned")
            Exit Sub
        End If

        Dim objtemp As Object

        Try
            For Each objtemp In _winShellFile.Verbs()
                'this next bit seems to be language dependant and may need to be changed in future
                If objtemp.Name = "P&in to Start menu" _
                Or objtemp.Name = "Pin to Start Men&u" Then

                    'Pin the file
                    objtemp.DoIt()
                    _isPinned = True
                    RaiseEvent onPinned()
                    ' Only the first matching verb runs. If none matches, no event is raised and
                    ' the state is unchanged.
                    Exit For
                End If
            Next
        Catch ex As Exception
            RaiseEvent onError("Pin Check Error")
            Exit Sub
        End Try
    End Sub


    Public Sub UnPin()

        If Not _isPinned Then
            RaiseEvent onError("File is not Pinned")
            Exit Sub
        End If

        Dim objtemp As Object

        Try
            For Each objtemp In _winShellFile.Verbs()

                'this next bit seems to be language dependant and may need to be changed in future
                If objtemp.Name = "Unp&in from Start menu" _
                Or objtemp.Name = "Unpin from Start Men&u" Then

                    'UnPin the file
                    objtemp.DoIt()
                    _isPinned = False
                    RaiseEvent onUnPinned()
                    Exit For
                End If
            Next
        Catch ex As Exception
            RaiseEvent onError("Pin Check Error")
            Exit Sub
        End Try
    End Sub

#End Region

#Region " Events "

    Public Event onPinned()
    Public Event onUnPinned()
    Public Event onError(ByVal ErrorMessage As String)
#End Region

End Class
