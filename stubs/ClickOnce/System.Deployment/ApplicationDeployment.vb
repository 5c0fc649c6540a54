' Stand-in for ClickOnce's System.Deployment.Application (not to be had here; Mono ships it empty).
' Only the members the linkage program calls. A run counts as deployed when it was started through a
' deployment shortcut, which the launcher beside this folder plays: it sets the domain's ActivationArguments
' (identity "<name>.application, Version=<deployment version>, ...", activation text as ActivationData) and,
' when given one, the folder updates are taken from (domain data UpdateLocationKey).

Namespace System.Deployment.Application

    Public NotInheritable Class ApplicationDeployment

        ''' <summary>Domain data key naming the folder a newer version of the application is taken from.</summary>
        Public Const UpdateLocationKey As String = "ClickOnce.UpdateLocation"

        Private Shared _current As ApplicationDeployment

        ''' <summary>The deployment identity ("Name.application, Version=..., ...") split into its parts.</summary>
        Private ReadOnly _identity As String()
        ''' <summary>The application's exe: the loaded assembly the identity names.</summary>
        Private ReadOnly _applicationFile As String

        Private Sub New()
            _identity = AppDomain.CurrentDomain.SetupInformation.ActivationArguments.ApplicationIdentity.FullName.Split(","c)
            Dim name As String = _identity(0).Trim()
            If name.EndsWith(".application", StringComparison.OrdinalIgnoreCase) Then name = name.Substring(0, name.Length - ".application".Length)
            For Each loaded As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If loaded.GetName().Name.Equals(name, StringComparison.OrdinalIgnoreCase) Then _applicationFile = loaded.Location
            Next
            If _applicationFile Is Nothing Then Throw New InvalidDeploymentException("The deployed application is not loaded: " & name)
        End Sub

        ''' <summary>True when the domain was activated through a deployment (the launcher).</summary>
        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return AppDomain.CurrentDomain.SetupInformation.ActivationArguments IsNot Nothing
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                If Not IsNetworkDeployed Then
                    Throw New InvalidDeploymentException("The application was not started through a deployment.")
                End If
                If _current Is Nothing Then _current = New ApplicationDeployment()
                Return _current
            End Get
        End Property

        ''' <summary>The version in the deployment identity the application was activated with.</summary>
        Public ReadOnly Property CurrentVersion As Version
            Get
                For Each part As String In _identity
                    Dim kv As String() = part.Split("="c)
                    If kv.Length = 2 AndAlso kv(0).Trim().Equals("Version", StringComparison.OrdinalIgnoreCase) Then
                        Return New Version(kv(1).Trim())
                    End If
                Next
                Throw New InvalidDeploymentException("The deployment identity carries no version: " & String.Join(",", _identity))
            End Get
        End Property

        ''' <summary>Compares the version of the application found at the update location with the current one.</summary>
        Public Function CheckForDetailedUpdate() As UpdateCheckInfo
            Dim available As Version = AvailableVersion()
            Return New UpdateCheckInfo(available IsNot Nothing AndAlso available > CurrentVersion)
        End Function

        ''' <summary>Copies the application files from the update location over the installed ones.</summary>
        Public Function Update() As Boolean
            If AvailableVersion() Is Nothing Then Return False
            Dim source As String = UpdateLocation()
            Dim target As String = Path.GetDirectoryName(_applicationFile)
            For Each file As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
                Dim dest As String = Path.Combine(target, file.Substring(source.Length).TrimStart(Path.DirectorySeparatorChar))
                Directory.CreateDirectory(Path.GetDirectoryName(dest))
                IO.File.Copy(file, dest, True)
            Next
            Return True
        End Function

        Private Shared Function UpdateLocation() As String
            Dim location As String = TryCast(AppDomain.CurrentDomain.GetData(UpdateLocationKey), String)
            If String.IsNullOrEmpty(location) Then Return Nothing
            Return Path.GetFullPath(location)
        End Function

        ''' <summary>Nothing when the deployment names no update location.</summary>
        Private Function AvailableVersion() As Version
            Dim source As String = UpdateLocation()
            If source Is Nothing Then Return Nothing
            Dim candidate As String = Path.Combine(source, Path.GetFileName(_applicationFile))
            If Not IO.File.Exists(candidate) Then
                Throw New DeploymentDownloadException("No application at the update location: " & candidate)
            End If
            Return Reflection.AssemblyName.GetAssemblyName(candidate).Version
        End Function
    End Class

    Public Class UpdateCheckInfo
        Friend Sub New(updateAvailable As Boolean)
            Me.UpdateAvailable = updateAvailable
        End Sub

        Public ReadOnly Property UpdateAvailable As Boolean
    End Class

    Public Class DeploymentException
        Inherits SystemException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class InvalidDeploymentException
        Inherits DeploymentException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class DeploymentDownloadException
        Inherits DeploymentException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
