Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess

''' <summary>
''' Maps an EntityType to its concrete class. A new EntityType needs a case in both CreateEntity
''' and CreateEntityCollection; a type without a case yields Nothing, not an exception.
''' </summary>
Public Class EntityFactory

    '-- Methods

    '- Create Entity

    Public Function CreateEntity(ByVal entityType As GenericDBManager.EntityType) As GenericEntity
        ' Id 0 is passed to the entity constructor; what 0 means is left to each entity class.
        Return CreateEntity(entityType, 0)
    End Function

    Public Function CreateEntity(ByVal id As Integer) As GenericEntity
        ' Rows.Find searches the primary key of the Info table, so that table must have one.
        ' An id with no Info row returns Nothing.
        Dim infos As DataTable = GenericEntity.Properties.Tables("Info")
        Dim info As DataRow = infos.Rows.Find(id)
        Dim newEntity As GenericEntity = Nothing

        If Not info Is Nothing Then
            Dim entityTypeId As Integer = AsInteger(info("EntityTypeId"), 0)
            ' Enum.Parse receives the number as a string, for example "12". A number with no
            ' named member still parses, then matches no case below and gives Nothing. A
            ' missing EntityTypeId falls back to 0 and goes the same way.
            Dim entityType As GenericDBManager.EntityType = System.Enum.Parse(GetType(GenericDBManager.EntityType), entityTypeId)

            newEntity = CreateEntity(entityType, id)
        End If

        Return newEntity
    End Function

    Public Function CreateEntity(ByVal t As System.Type) As GenericEntity
        ' t.Name must match an EntityType member name exactly, including case; otherwise
        ' Enum.Parse throws ArgumentException.
        Dim name As String = t.Name

        Dim entityType As GenericDBManager.EntityType = System.Enum.Parse(GetType(GenericDBManager.EntityType), name)
        Dim newEntity As GenericEntity = CreateEntity(entityType)

        Return newEntity
    End Function

    ''' <summary>
    ''' Builds an entity of the given type for the given id. Every case calls the id-only
    ''' constructor except Configuration, Description and Owner.
    ''' </summary>
    Public Function CreateEntity(ByVal entityType As GenericDBManager.EntityType, ByVal id As Integer) As GenericEntity
        Dim newEntity As GenericEntity = Nothing

        Select Case entityType
            Case GenericDBManager.EntityType.Address
                newEntity = New AddressEntity(id)

            Case GenericDBManager.EntityType.Asset
                newEntity = New AssetEntity(id)

            Case GenericDBManager.EntityType.AssetType
                newEntity = New AssetTypeEntity(id)

            Case GenericDBManager.EntityType.Category
                newEntity = New CategoryEntity(id)

            Case GenericDBManager.EntityType.Color
                newEntity = New ColorEntity(id)

            Case GenericDBManager.EntityType.Configuration
                ' Configuration is the only entity built with an explicit Nothing second
                ' argument.
                newEntity = New ConfigurationEntity(id, Nothing)

            Case GenericDBManager.EntityType.Contact
                newEntity = New ContactEntity(id)

            Case GenericDBManager.EntityType.Country
                newEntity = New CountryEntity(id)

            Case GenericDBManager.EntityType.Culture
                newEntity = New CultureEntity(id)

            Case GenericDBManager.EntityType.CycleCounting
                newEntity = New CycleCountingEntity(id)

            Case GenericDBManager.EntityType.CycleCountingStatus
                newEntity = New CycleCountingStatusEntity(id)

            Case GenericDBManager.EntityType.DateRange
                newEntity = New DateRangeEntity(id)

            Case GenericDBManager.EntityType.Description
                ' Built with the current owner as its holder, so the description's HolderId
                ' property is set to that owner's Id.
                newEntity = New DescriptionEntity(id, OwnerEntity.CurrentOwner)

            Case GenericDBManager.EntityType.Identity
                newEntity = New IdentityEntity(id)

            Case GenericDBManager.EntityType.Item
                newEntity = New ItemEntity(id)

            Case GenericDBManager.EntityType.LengthUnit
                newEntity = New LengthUnitEntity(id)

            Case GenericDBManager.EntityType.Location
                newEntity = New LocationEntity(id)

            Case GenericDBManager.EntityType.LocationType
                newEntity = New LocationTypeEntity(id)

            Case GenericDBManager.EntityType.Manager
                newEntity = New ManagerEntity(id)

            Case GenericDBManager.EntityType.Manufacturer
                newEntity = New ManufacturerEntity(id)

            Case GenericDBManager.EntityType.Module
                newEntity = New ModuleEntity(id)

            Case GenericDBManager.EntityType.Owner
                Dim currentOwner As OwnerEntity = OwnerEntity.CurrentOwner  ' This prevents a stack overflow when locking the current owner
                ' With no current owner, or when the id differs, a new OwnerEntity is built.
                ' Otherwise the caller gets the CurrentOwner instance itself, so changes made
                ' through the result are seen through CurrentOwner.
                If Not IsEmpty(currentOwner) AndAlso id = currentOwner.Id Then
                    newEntity = currentOwner
                Else
                    newEntity = New OwnerEntity(id)
                End If

            Case GenericDBManager.EntityType.PackageType
                newEntity = New PackageTypeEntity(id)

            Case GenericDBManager.EntityType.PaymentMethod
                newEntity = New PaymentMethodEntity(id)

            Case GenericDBManager.EntityType.PriceList
                newEntity = New PriceListEntity(id)

            Case GenericDBManager.EntityType.Property
                newEntity = New PropertyEntity(id)

            Case GenericDBManager.EntityType.PropertySet
                newEntity = New PropertySetEntity(id)

            Case GenericDBManager.EntityType.PropertyValue
                newEntity = New PropertyValueEntity(id)

            Case GenericDBManager.EntityType.Ratio
                newEntity = New RatioEntity(id)

            Case GenericDBManager.EntityType.Reference
                newEntity = New ReferenceEntity(id)

            Case GenericDBManager.EntityType.ReferenceType
                newEntity = New ReferenceTypeEntity(id)

            Case GenericDBManager.EntityType.ReportType
                newEntity = New ReportTypeEntity(id)

            Case GenericDBManager.EntityType.Role
                newEntity = New RoleEntity(id)

            Case GenericDBManager.EntityType.Service
                newEntity = New ServiceEntity(id)


            Case GenericDBManager.EntityType.ShipmentClass
                newEntity = New ShipmentClassEntity(id)

            Case GenericDBManager.EntityType.ShippingMethod
                newEntity = New ShippingMethodEntity(id)

            Case GenericDBManager.EntityType.ShippingReference
                newEntity = New ShippingReferenceEntity(id)

            Case GenericDBManager.EntityType.User
                newEntity = New UserEntity(id)

            Case GenericDBManager.EntityType.Warehouse
                newEntity = New WarehouseEntity(id)

            Case GenericDBManager.EntityType.WeightUnit
                newEntity = New WeightUnitEntity(id)

            Case GenericDBManager.EntityType.WizardChoice
                newEntity = New WizardChoiceEntity(id)

            Case GenericDBManager.EntityType.WizardChoiceOption
                newEntity = New WizardChoiceOptionEntity(id)

            Case GenericDBManager.EntityType.Wizard
                newEntity = New WizardEntity(id)

            Case GenericDBManager.EntityType.WizardState
                newEntity = New WizardStateEntity(id)

            Case GenericDBManager.EntityType.WizardStateType
                newEntity = New WizardStateTypeEntity(id)

            Case GenericDBManager.EntityType.WizardStep
                newEntity = New WizardStepEntity(id)

            Case GenericDBManager.EntityType.WorkOrder
                newEntity = New WorkOrderEntity(id)

            Case GenericDBManager.EntityType.WorkOrderEntry
                newEntity = New WorkOrderEntryEntity(id)

            Case GenericDBManager.EntityType.WorkOrderItem
                newEntity = New WorkOrderItemEntity(id)

            Case GenericDBManager.EntityType.Price
                newEntity = New PriceEntity(id)

            Case GenericDBManager.EntityType.PriceListItem
                newEntity = New PriceListItemEntity(id)


        End Select

        Return newEntity
    End Function

    '- Create EntityCollection

    Public Function CreateEntityCollection(ByVal id As Integer, ByVal manager As ManagerEntity, ByVal owner As OwnerEntity, ByVal holder As GenericEntity) As GenericEntityCollection
        ' Uses the same Info lookup as CreateEntity(id): an unknown id gives Nothing, and Find
        ' needs a primary key on Info.
        Dim infos As DataTable = GenericEntity.Properties.Tables("Info")
        Dim info As DataRow = infos.Rows.Find(id)
        Dim newEntityCollection As GenericEntityCollection = Nothing

        If Not info Is Nothing Then
            Dim entityTypeId As Integer = AsInteger(info("EntityTypeId"), 0)
            Dim entityType As GenericDBManager.EntityType = System.Enum.Parse(GetType(GenericDBManager.EntityType), entityTypeId)

            newEntityCollection = CreateEntityCollection(entityType, id, manager, owner, holder)
        End If

        Return newEntityCollection
    End Function

    Public Function CreateEntityCollection(ByVal entityType As GenericDBManager.EntityType, ByVal manager As ManagerEntity, ByVal owner As OwnerEntity, ByVal holder As GenericEntity) As GenericEntityCollection
        Dim newEntityCollection As GenericEntityCollection = CreateEntityCollection(entityType, 0, manager, owner, holder)

        Return newEntityCollection
    End Function


    ''' <summary>
    ''' Each collection takes only the context its constructor accepts. AssetType,
    ''' CycleCountingStatus and Owner take manager; Identity takes holder; Category, Item and
    ''' the other owner-scoped lists take owner; the rest take none. Description, PaymentMethod,
    ''' Property, PropertySet, PropertyValue and ReportType have an entity case but no case
    ''' here, so they return Nothing.
    ''' </summary>
    Public Function CreateEntityCollection(ByVal entityType As GenericDBManager.EntityType, ByVal id As Integer, ByVal manager As ManagerEntity, ByVal owner As OwnerEntity, ByVal holder As GenericEntity) As GenericEntityCollection
        Dim newEntityCollection As GenericEntityCollection = Nothing

        Select Case entityType
            Case GenericDBManager.EntityType.Address
                newEntityCollection = New AddressEntityCollection()

            Case GenericDBManager.EntityType.Asset
                newEntityCollection = New AssetEntityCollection()

            Case GenericDBManager.EntityType.AssetType
                newEntityCollection = New AssetTypeEntityCollection(manager)

            Case GenericDBManager.EntityType.Category
                newEntityCollection = New CategoryEntityCollection(owner)

            Case GenericDBManager.EntityType.Color
                newEntityCollection = New ColorEntityCollection()

            Case GenericDBManager.EntityType.Configuration
                newEntityCollection = New ConfigurationEntityCollection()

            Case GenericDBManager.EntityType.Contact
                newEntityCollection = New ContactEntityCollection(owner)

            Case GenericDBManager.EntityType.Country
                newEntityCollection = New CountryEntityCollection()

            Case GenericDBManager.EntityType.Culture
                newEntityCollection = New CultureEntityCollection()

            Case GenericDBManager.EntityType.CycleCounting
                newEntityCollection = New CycleCountingEntityCollection()

            Case GenericDBManager.EntityType.CycleCountingStatus
                ' Scoped by manager, matching GetCycleCountingStatusTypes, which loads by
                ' ManagerId.
                newEntityCollection = New CycleCountingStatusEntityCollection(manager)

            Case GenericDBManager.EntityType.DateRange
                ' Scoped by owner, matching GetDateRanges, which loads by OwnerId.
                newEntityCollection = New DateRangeEntityCollection(owner)


            Case GenericDBManager.EntityType.Identity
                newEntityCollection = New IdentityEntityCollection(holder)

            Case GenericDBManager.EntityType.Item
                newEntityCollection = New ItemEntityCollection(owner)

            Case GenericDBManager.EntityType.LengthUnit
                newEntityCollection = New LengthUnitEntityCollection(owner)

            Case GenericDBManager.EntityType.Location
                newEntityCollection = New LocationEntityCollection()

            Case GenericDBManager.EntityType.LocationType
                newEntityCollection = New LocationTypeEntityCollection()

            Case GenericDBManager.EntityType.Manager
                newEntityCollection = New ManagerEntityCollection()

            Case GenericDBManager.EntityType.Manufacturer
                newEntityCollection = New ManufacturerEntityCollection(owner)

            Case GenericDBManager.EntityType.Module
                newEntityCollection = New ModuleEntityCollection()

            Case GenericDBManager.EntityType.Owner
                newEntityCollection = New OwnerEntityCollection(manager)

            Case GenericDBManager.EntityType.PackageType
                newEntityCollection = New PackageTypeEntityCollection(owner)


            Case GenericDBManager.EntityType.Ratio
                newEntityCollection = New RatioEntityCollection(owner)

            Case GenericDBManager.EntityType.Reference
                newEntityCollection = New ReferenceEntityCollection(owner)

            Case GenericDBManager.EntityType.ReferenceType
                newEntityCollection = New ReferenceTypeEntityCollection(owner)

            Case GenericDBManager.EntityType.Role
                newEntityCollection = New RoleEntityCollection()


            Case GenericDBManager.EntityType.Service
                newEntityCollection = New ServiceEntityCollection()

            Case GenericDBManager.EntityType.ShipmentClass
                newEntityCollection = New ShipmentClassEntityCollection(owner)

            Case GenericDBManager.EntityType.ShippingMethod
                newEntityCollection = New ShippingMethodEntityCollection(owner)

            Case GenericDBManager.EntityType.ShippingReference
                newEntityCollection = New ShippingReferenceEntityCollection(owner)

            Case GenericDBManager.EntityType.User
                newEntityCollection = New UserEntityCollection()


            Case GenericDBManager.EntityType.Warehouse
                newEntityCollection = New WarehouseEntityCollection()

            Case GenericDBManager.EntityType.WeightUnit
                newEntityCollection = New WeightUnitEntityCollection(owner)

            Case GenericDBManager.EntityType.WizardChoice
                newEntityCollection = New WizardChoiceEntityCollection()

            Case GenericDBManager.EntityType.WizardChoiceOption
                newEntityCollection = New WizardChoiceOptionEntityCollection()

            Case GenericDBManager.EntityType.Wizard
                newEntityCollection = New WizardEntityCollection()

            Case GenericDBManager.EntityType.WizardState
                newEntityCollection = New WizardStateEntityCollection()

            Case GenericDBManager.EntityType.WizardStateType
                newEntityCollection = New WizardStateTypeEntityCollection()

            Case GenericDBManager.EntityType.WizardStep
                newEntityCollection = New WizardStepEntityCollection()

            Case GenericDBManager.EntityType.WorkOrder
                newEntityCollection = New WorkOrderEntityCollection(owner)

            Case GenericDBManager.EntityType.WorkOrderEntry
                newEntityCollection = New WorkOrderEntryEntityCollection(owner)

            Case GenericDBManager.EntityType.WorkOrderItem
                newEntityCollection = New WorkOrderItemEntityCollection(owner)

            Case GenericDBManager.EntityType.Price
                newEntityCollection = New PriceEntityCollection(owner)

            Case GenericDBManager.EntityType.PriceList
                newEntityCollection = New PriceListEntityCollection(owner)

            Case GenericDBManager.EntityType.PriceListItem
                newEntityCollection = New PriceListItemEntityCollection(owner)

        End Select

        Return newEntityCollection
    End Function

End Class
