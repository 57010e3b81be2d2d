' The shell's part and no more: builds the root WorkItem, hands in the sign-in stand-in, runs the
' module's initializer, then saves one family through the module and reads it back.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports TALMEBEX.ClinicProxyService
Imports TALMEBEX.Services.ClinicServices.BusinessObjects

''' <summary>
''' Runs the example flow once from the command line: it reads the names, sets up the root WorkItem
''' and the module, saves one family and prints what comes back.
''' </summary>
Module Program

    Sub Main(ByVal args As String())
        ' "--offline" is matched anywhere among the arguments. The remaining arguments keep their
        ' order, so the first two become the first and last names and any others are ignored.
        Dim offline As Boolean = args.Contains("--offline")
        Dim names As String() = args.Where(Function(a) a <> "--offline").ToArray()
        ' With fewer than two names left, it prints the usage line and stops with exit code 2
        ' before any WorkItem is built.
        If names.Length < 2 Then
            Console.WriteLine("usage: Example.exe [--offline] FIRSTNAME LASTNAME")
            Environment.Exit(2)
        End If

        Dim root As New WorkItem()
        ' "Connected" holds True unless "--offline" was given.
        root.Items.Add(Not offline, "Connected")
        ' The sign-in service is registered before the module's initializer runs.
        root.Services.Add(Of IAuthenticationService)(New SignInStandIn(root))
        Dim initializer As New ModuleInitializer(root)
        initializer.AddServices()
        initializer.Load()
        ' Passing True makes the lookup throw when no IClinicProxyService was registered, instead
        ' of returning Nothing.
        Dim proxy As IClinicProxyService = root.Services.Get(Of IClinicProxyService)(True)

        ' Random.Next excludes its upper bound, so the family number falls in 1 to 999999.
        Dim family As New BenefitFamily() With {.ID = Guid.NewGuid(), .FFFamilyID = New Random().Next(1, 1000000)}
        family.FamilyMemberList = New FamilyMember() {New FamilyMember() With {
            .ID = Guid.NewGuid(), .BFam_ID = family.ID, .FirstName = names(0), .LastName = names(1)}}
        proxy.SaveBenefitFamily(New BenefitFamilyDatasetEntity() With {.FamilyId = family.ID, .BenefitFamilyList = New BenefitFamily() {family}}, False, False, False)

        ' Indexing with (0) expects at least one family and one member to come back.
        Dim saved As BenefitFamilyDatasetEntity = proxy.GetBenefitFamilyById(family.ID, False, False, False)
        Dim savedFamily As BenefitFamily = saved.BenefitFamilyList(0)
        Dim member As FamilyMember = savedFamily.FamilyMemberList(0)
        ' When Version is Nothing, the output shows "none".
        Console.WriteLine("Saved family {0} (FF family {1}): {2} {3}; disconnected: {4}, version: {5}",
            saved.FamilyId, savedFamily.FFFamilyID, member.FirstName, member.LastName, saved.Disconnected, If(saved.Version, "none"))
    End Sub

End Module
