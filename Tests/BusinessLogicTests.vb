' Checks business-layer rules that run without the data service. CreateLicense gets its licences
' from LicenseAccessManager's own writer, and the tests then edit the XML. After each edit they
' build a new LicenseManager, so the check reads the changed document. A small GenericCollection
' subclass shows which ids a collection reports after AcceptChanges. A reflection sweep over the
' business assembly checks that each entity's and collection's EntityTypeId names the matching
' EntityType member.
Imports System.Reflection
Imports System.Xml
Imports Obtavo.BusinessLogic
Imports Obtavo.DataAccess
Imports LicenseState = Obtavo.Common.GenericLicenseManager.LicenseMessageState
Imports Xunit

''' <summary>
''' Rules of Obtavo.BusinessLogic that need no data service: licence checks on licences written
''' by LicenseAccessManager, the pending id lists of a collection, and the entity type names that
''' name the cache tables.
''' </summary>
Public Class BusinessLogicTests

    ' A licence as LicenseAccessManager writes one, with the named features added; the other tests' licences come from here.
    Friend Shared Function CreateLicense(ByVal edition As String, ByVal ParamArray features() As String) As XmlDocument
        Dim doc As New XmlDocument
        ' Because the licence text comes from LicenseAccessManager, these checks test the reader
        ' against the writer's format; requested features are appended under its Features element.
        doc.LoadXml(LicenseAccessManager.CurrentManager.CreateLicense(edition, 7, "1.0", "00AA11BB22CC", "Ann", "Lee", "Acme"))
        For Each name As String In features
            Dim feature As XmlElement = doc.CreateElement("Feature")
            feature.SetAttribute("Name", name)
            doc.SelectSingleNode("//Features").AppendChild(feature)
        Next
        Return doc
    End Function

    <Fact>
    Public Sub LicenceOpensOnlyWithinItsDuration()
        Dim doc As XmlDocument = CreateLicense("Unregistered")
        Assert.True(New LicenseManager(doc).IsLegal("OpenWMSmart"))

        Dim duration As XmlElement = CType(doc.SelectSingleNode("//Limits/Duration"), XmlElement)
        ' An end date of yesterday, in the yyyyMMdd form the licence uses, makes the licence
        ' expired.
        duration.SetAttribute("EndDate", DateTime.Now.AddDays(-1).ToString("yyyyMMdd"))
        Assert.False(New LicenseManager(doc).IsLegal("OpenWMSmart"))

        ' With a start date of tomorrow and an end a month away, the licence has not begun, so it
        ' is refused too.
        duration.SetAttribute("StartDate", DateTime.Now.AddDays(1).ToString("yyyyMMdd"))
        duration.SetAttribute("EndDate", DateTime.Now.AddDays(30).ToString("yyyyMMdd"))
        Assert.False(New LicenseManager(doc).IsLegal("OpenWMSmart"))

        ' A Registered licence carries no Duration and never runs out.
        Assert.True(New LicenseManager(CreateLicense("Registered")).IsLegal("OpenWMSmart"))
    End Sub

    <Fact>
    Public Sub LicenceGrantsOnlyTheFeaturesItNames()
        Dim doc As XmlDocument = CreateLicense("Trial")
        Dim license As New LicenseManager(doc)
        ' Trial lists AddOrder without an amount, and no Financial feature.
        Assert.True(license.IsLegal("AddOrder"))
        Assert.False(license.IsLegal("Financial"))
        Assert.False(license.IsLegal("NoSuchFeature"))

        ' Setting MissingFeatures to Grant makes a feature the licence does not name legal, as
        ' Financial now is.
        CType(doc.SelectSingleNode("//Features"), XmlElement).SetAttribute("MissingFeatures", "Grant")
        Assert.True(New LicenseManager(doc).IsLegal("Financial"))
    End Sub

    <Fact>
    Public Sub ExpiringLicenceReportsDaysLeftAndEdition()
        Dim expiring As ArrayList = New LicenseManager(CreateLicense("Unregistered")).GetExpiringLicenses()
        Assert.Equal(1, expiring.Count)
        Dim info As Obtavo.Common.LicenseInfo = CType(expiring(0), Obtavo.Common.LicenseInfo)
        Assert.Equal("Unregistered", info.LicenseEdition)
        Assert.Equal(4, info.RemainingDays)

        ' A licence without a Duration yields Nothing here, not an empty list.
        Assert.Null(New LicenseManager(CreateLicense("Registered")).GetExpiringLicenses())
    End Sub

    Private Class Managers
        Inherits GenericCollection
        Public Sub New()
            ' A concrete subclass that passes Nothing for every argument but the last, enough to
            ' exercise the in-memory add and remove bookkeeping.
            MyBase.New(Nothing, Nothing, Nothing, Nothing, Nothing, "1")
        End Sub
    End Class

    <Fact>
    Public Sub CollectionSendsOnlyNetChangesSinceAcceptChanges()
        Dim list As New Managers
        Dim first As New WorkOrderEntryConditionType(5, "Intact")
        Dim second As New WorkOrderEntryConditionType(9, "Loose")
        list.Add(first)
        list.Add(second)
        ' AddedIds joins the pending ids with commas, in the order they were added.
        Assert.Equal("5,9", list.AddedIds)
        ' AcceptChanges makes the current contents the baseline that later adds and removes are
        ' measured against.
        list.AcceptChanges()

        list.Remove(5)
        Assert.Equal("5", list.RemovedIds)
        ' Adding back what was removed cancels the removal; removing an unsaved add drops it.
        list.Add(first)
        Dim third As New WorkOrderEntryConditionType(12, "Dameged")
        list.Add(third)
        list.Remove(third)
        ' Net effect: 5 was removed and added back, 12 was added and removed, so nothing is
        ' pending and the list still holds 5 and 9.
        Assert.Equal("", list.AddedIds)
        Assert.Equal("", list.RemovedIds)
        Assert.Equal(2, list.Count)
        ' Adding an item sets its Parent to the list; the dropped item's Parent is cleared.
        Assert.Same(list, first.Parent)
        Assert.Null(third.Parent)
    End Sub

    ''' <summary>
    ''' Entities keep their properties in the cache table named after their class, and read
    ''' other types' tables by the name of their EntityType member: both names must agree.
    ''' </summary>
    <Fact>
    Public Sub EveryEntityTypeNamesItsClassTable()
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim checkedTypes As Integer = 0
        For Each t As Type In GetType(GenericEntity).Assembly.GetTypes()
            If t.IsAbstract Then Continue For
            ' GetUninitializedObject runs no constructor, so EntityTypeId and ManagerType must be
            ' readable without constructor state.
            Dim instance As Object = System.Runtime.Serialization.FormatterServices.GetUninitializedObject(t)
            If GetType(GenericEntity).IsAssignableFrom(t) Then
                Dim typeId As Object = t.GetProperty("EntityTypeId", flags).GetValue(instance, Nothing)
                ' Enum.GetName returns Nothing for a value with no member, which also fails this
                ' comparison.
                Assert.Equal(t.Name, [Enum].GetName(GetType(GenericDBManager.EntityType), typeId))
                checkedTypes += 1
            ElseIf GetType(GenericEntityCollection).IsAssignableFrom(t) Then
                Dim typeId As Object = t.GetProperty("EntityTypeId", flags).GetValue(instance, Nothing)
                Dim member As Type = CType(t.GetProperty("ManagerType", flags).GetValue(instance, Nothing), Type)
                Assert.Equal(member.Name, [Enum].GetName(GetType(GenericDBManager.EntityType), typeId))
                checkedTypes += 1
            End If
        Next
        ' The count guards against the sweep passing because it found no types.
        Assert.True(checkedTypes > 100)
    End Sub

    <Fact>
    Public Sub GateAcceptsTheUnregisteredLicenceOnThisMachineOnly()
        Dim doc As New XmlDocument
        doc.LoadXml(LicenseManager.IssueUnregistredLicense("Ann", "Lee", "Acme"))
        Dim license As New LicenseManager(doc)
        Assert.Equal(LicenseState.Legal, license.CheckCurrentLicense())
        Assert.True(license.IsLegal("OpenWMSmart") AndAlso license.IsLegal("MacAddress"))

        CType(doc.SelectSingleNode("//Limits/Node"), XmlElement).SetAttribute("MacAddress", "00AA11BB22CC")
        ' Naming another MAC address in the Node limit turns the same licence into
        ' MacAddressWrong; this relies on that value not being the test machine's.
        Assert.Equal(LicenseState.MacAddressWrong, New LicenseManager(doc).CheckCurrentLicense())

        CType(doc.SelectSingleNode("//Limits/Duration"), XmlElement).SetAttribute("EndDate", DateTime.Now.AddDays(-1).ToString("yyyyMMdd"))
        ' The MAC edit is still in the document, yet the check reports Expired.
        Assert.Equal(LicenseState.Expired, New LicenseManager(doc).CheckCurrentLicense())
        Assert.Equal(LicenseState.NoLicense, New LicenseManager().CheckCurrentLicense())
    End Sub

End Class
