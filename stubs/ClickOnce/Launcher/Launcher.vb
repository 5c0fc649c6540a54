' Stand-in for the ClickOnce shortcut (appref-ms) through which the host application starts the linkage
' program: runs the program in this process with the activation text as the domain's ActivationData and a
' deployment identity carrying the program's version, as a ClickOnce activation does.
' Usage: ClickOnceLauncher [--update-from DIR] PROGRAM.exe "ACTIVATION TEXT"
Imports System.Deployment.Application
Imports System.Runtime.Hosting

Module Launcher

    <STAThread>
    Function Main(args As String()) As Integer
        Dim updateFrom As String = Nothing
        Dim rest As New List(Of String)(args)
        If rest.Count >= 2 AndAlso rest(0) = "--update-from" Then
            updateFrom = rest(1)
            rest.RemoveRange(0, 2)
        End If
        If rest.Count <> 2 Then
            Console.Error.WriteLine("usage: ClickOnceLauncher [--update-from DIR] PROGRAM.exe ""ACTIVATION TEXT""")
            Return 2
        End If

        Dim program As String = Path.GetFullPath(rest(0))
        Dim name As AssemblyName = AssemblyName.GetAssemblyName(program)

        ' AppDomain.SetupInformation hands out a copy; the domain's own setup object is reached by reflection
        ' (Mono: SetupInformationNoCopy), since a child domain with ActivationArguments fails on Mono.
        Dim own As PropertyInfo = GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance)
        If own Is Nothing Then
            Console.Error.WriteLine("This runtime does not expose the domain's own setup object.")
            Return 3
        End If
        Dim setup As AppDomainSetup = DirectCast(own.GetValue(AppDomain.CurrentDomain, Nothing), AppDomainSetup)
        Dim identity As New ApplicationIdentity(name.Name & ".application, Version=" & name.Version.ToString() &
                                                ", Culture=neutral, processorArchitecture=msil")
        setup.ActivationArguments = New ActivationArguments(identity, New String() {rest(1)})
        ' As in a ClickOnce activation, the application's folder is the domain's base, its exe.config the config.
        setup.ApplicationBase = Path.GetDirectoryName(program)
        setup.ConfigurationFile = program & ".config"
        If updateFrom IsNot Nothing Then
            AppDomain.CurrentDomain.SetData(ApplicationDeployment.UpdateLocationKey, updateFrom)
        End If

        ' A shortcut starts the program in its own folder; the program reads its data files from there.
        Environment.CurrentDirectory = Path.GetDirectoryName(program)
        Return AppDomain.CurrentDomain.ExecuteAssembly(program)
    End Function

End Module
