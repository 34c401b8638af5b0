' Turns a type code, a CLR type or a stored id into a new entity or entity collection of the
' matching concrete class. The id-based overloads look the id up in the shared Info table of
' GenericEntity.Properties and read its EntityTypeId. They then hand the parsed EntityType to the
' same switch that the type-based overloads reach. As a result, every entity path ends in
' CreateEntity(entityType, id) and every collection path in CreateEntityCollection(entityType, id,
' manager, owner, holder). The factory keeps no state of its own. Besides Properties, it reads
' OwnerEntity.CurrentOwner for the description and owner cases.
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

    ''' <summary>
    ''' Builds the entity that an existing id belongs to; the Info row chooses the class, not the
    ''' caller. The Info table must already be in the shared GenericEntity.Properties dataset,
    ''' because the lookup reads it directly.
    ''' </summary>
    Public Function CreateEntity(ByVal id As Integer) As GenericEntity
        ' Rows.Find searches the primary key of the Info table, so that table must have one.
        ' An id with no Info row returns Nothing.
        Dim infos As DataTable = GenericEntity.Properties.Tables("Info")
        Dim info As DataRow = infos.Rows.Find(id)
        Dim newEntity As GenericEntity = Nothing

        ' With no row, the factory switch is skipped entirely and the Nothing set above is
        ' returned.
        If Not info Is Nothing Then
            ' Only the row's EntityTypeId column picks the class. The id itself is used just as
            ' the constructor argument.
            Dim entityTypeId As Integer = AsInteger(info("EntityTypeId"), 0)
            ' Enum.Parse receives the number as a string, for example "12". A number with no
            ' named member still parses, then matches no case below and gives Nothing. A
            ' missing EntityTypeId falls back to 0 and goes the same way.
            Dim entityType As GenericDBManager.EntityType = System.Enum.Parse(GetType(GenericDBManager.EntityType), entityTypeId)

            ' The looked-up id is handed on unchanged. For example, an Info row with id 42 whose
            ' EntityTypeId names ItemEntity gives New ItemEntity(42).
            newEntity = CreateEntity(entityType, id)
        End If

        ' Callers get Nothing both for an id missing from Info and for an EntityTypeId with no
        ' case, and cannot tell the two apart from the result.
        Return newEntity
    End Function

    ''' <summary>
    ''' Builds a fresh entity from a class such as GetType(ColorEntity), for callers that know the
    ''' class but have no id.
    ''' </summary>
    Public Function CreateEntity(ByVal t As System.Type) As GenericEntity
        ' t.Name must match an EntityType member name exactly, including case; otherwise
        ' Enum.Parse throws ArgumentException.
        Dim name As String = t.Name

        Dim entityType As GenericDBManager.EntityType = System.Enum.Parse(GetType(GenericDBManager.EntityType), name)
        ' Goes through the type-only overload, so the entity receives id 0: GetType(ColorEntity)
        ' gives New ColorEntity(0).
        Return CreateEntity(entityType)
    End Function

    ''' <summary>
    ''' Builds an entity of the given type for the given id. Every case calls the id-only
    ''' constructor except Configuration, Description and Owner.
    ''' </summary>
    Public Function CreateEntity(ByVal entityType As GenericDBManager.EntityType, ByVal id As Integer) As GenericEntity
        ' Starts as Nothing, so an EntityType that no case names, such as EntityType.None, reaches
        ' the Return below unassigned.
        Dim newEntity As GenericEntity = Nothing

        ' Each case passes the id straight to a constructor, so whatever loading that id triggers
        ' is decided inside each entity class, not here. Select Case runs only the first matching
        ' case, so a second case for the same member would never run; search the whole list before
        ' adding one.
        Select Case entityType
            Case GenericDBManager.EntityType.AddressEntity
                newEntity = New AddressEntity(id)

            Case GenericDBManager.EntityType.AssetEntity
                newEntity = New AssetEntity(id)

            Case GenericDBManager.EntityType.AssetTypeEntity
                newEntity = New AssetTypeEntity(id)

            Case GenericDBManager.EntityType.CategoryEntity
                newEntity = New CategoryEntity(id)

            Case GenericDBManager.EntityType.ColorEntity
                newEntity = New ColorEntity(id)

            Case GenericDBManager.EntityType.ConfigurationEntity
                ' Configuration is the only entity built with an explicit Nothing second
                ' argument.
                newEntity = New ConfigurationEntity(id, Nothing)

            Case GenericDBManager.EntityType.ContactEntity
                newEntity = New ContactEntity(id)

            Case GenericDBManager.EntityType.CountryEntity
                newEntity = New CountryEntity(id)

            Case GenericDBManager.EntityType.CultureEntity
                newEntity = New CultureEntity(id)

            Case GenericDBManager.EntityType.CycleCountingEntity
                newEntity = New CycleCountingEntity(id)

            Case GenericDBManager.EntityType.CycleCountingStatusEntity
                newEntity = New CycleCountingStatusEntity(id)

            Case GenericDBManager.EntityType.DateRangeEntity
                newEntity = New DateRangeEntity(id)

            ' The DescriptionEntity constructor reads its holder's Id at once.
            ' OwnerEntity.CurrentOwner must therefore be set before a description is created
            ' through this factory, including through CreateEntity(id).
            Case GenericDBManager.EntityType.DescriptionEntity
                ' Built with the current owner as its holder, so the description's HolderId
                ' property is set to that owner's Id.
                newEntity = New DescriptionEntity(id, OwnerEntity.CurrentOwner)

            Case GenericDBManager.EntityType.IdentityEntity
                newEntity = New IdentityEntity(id)

            Case GenericDBManager.EntityType.ItemEntity
                newEntity = New ItemEntity(id)

            Case GenericDBManager.EntityType.LengthUnitEntity
                newEntity = New LengthUnitEntity(id)

            Case GenericDBManager.EntityType.LocationEntity
                newEntity = New LocationEntity(id)

            Case GenericDBManager.EntityType.LocationTypeEntity
                newEntity = New LocationTypeEntity(id)

            Case GenericDBManager.EntityType.ManagerEntity
                newEntity = New ManagerEntity(id)

            Case GenericDBManager.EntityType.ManufacturerEntity
                newEntity = New ManufacturerEntity(id)

            Case GenericDBManager.EntityType.ModuleEntity
                newEntity = New ModuleEntity(id)

            Case GenericDBManager.EntityType.OwnerEntity
                Dim currentOwner As OwnerEntity = OwnerEntity.CurrentOwner  ' This prevents a stack overflow when locking the current owner
                ' With no current owner, or when the id differs, a new OwnerEntity is built.
                ' Otherwise the caller gets the CurrentOwner instance itself, so changes made
                ' through the result are seen through CurrentOwner.
                If Not IsEmpty(currentOwner) AndAlso id = currentOwner.Id Then
                    newEntity = currentOwner
                Else
                    newEntity = New OwnerEntity(id)
                End If

            Case GenericDBManager.EntityType.PackageTypeEntity
                newEntity = New PackageTypeEntity(id)

            Case GenericDBManager.EntityType.PaymentMethodEntity
                newEntity = New PaymentMethodEntity(id)

            Case GenericDBManager.EntityType.PriceListEntity
                newEntity = New PriceListEntity(id)

            Case GenericDBManager.EntityType.PropertyEntity
                newEntity = New PropertyEntity(id)

            Case GenericDBManager.EntityType.PropertySetEntity
                newEntity = New PropertySetEntity(id)

            Case GenericDBManager.EntityType.PropertyValueEntity
                newEntity = New PropertyValueEntity(id)

            Case GenericDBManager.EntityType.RatioEntity
                newEntity = New RatioEntity(id)

            Case GenericDBManager.EntityType.ReferenceEntity
                newEntity = New ReferenceEntity(id)

            Case GenericDBManager.EntityType.ReferenceTypeEntity
                newEntity = New ReferenceTypeEntity(id)

            Case GenericDBManager.EntityType.ReportTypeEntity
                newEntity = New ReportTypeEntity(id)

            Case GenericDBManager.EntityType.RoleEntity
                newEntity = New RoleEntity(id)

            Case GenericDBManager.EntityType.ServiceEntity
                newEntity = New ServiceEntity(id)


            Case GenericDBManager.EntityType.ShipmentClassEntity
                newEntity = New ShipmentClassEntity(id)

            Case GenericDBManager.EntityType.ShippingMethodEntity
                newEntity = New ShippingMethodEntity(id)

            Case GenericDBManager.EntityType.ShippingReferenceEntity
                newEntity = New ShippingReferenceEntity(id)

            Case GenericDBManager.EntityType.UserEntity
                newEntity = New UserEntity(id)

            Case GenericDBManager.EntityType.WarehouseEntity
                newEntity = New WarehouseEntity(id)

            Case GenericDBManager.EntityType.WeightUnitEntity
                newEntity = New WeightUnitEntity(id)

            Case GenericDBManager.EntityType.WizardChoiceEntity
                newEntity = New WizardChoiceEntity(id)

            Case GenericDBManager.EntityType.WizardChoiceOptionEntity
                newEntity = New WizardChoiceOptionEntity(id)

            Case GenericDBManager.EntityType.WizardEntity
                newEntity = New WizardEntity(id)

            Case GenericDBManager.EntityType.WizardStateEntity
                newEntity = New WizardStateEntity(id)

            Case GenericDBManager.EntityType.WizardStateTypeEntity
                newEntity = New WizardStateTypeEntity(id)

            Case GenericDBManager.EntityType.WizardStepEntity
                newEntity = New WizardStepEntity(id)

            Case GenericDBManager.EntityType.WorkOrderEntity
                newEntity = New WorkOrderEntity(id)

            Case GenericDBManager.EntityType.WorkOrderEntryEntity
                newEntity = New WorkOrderEntryEntity(id)

            Case GenericDBManager.EntityType.WorkOrderItemEntity
                newEntity = New WorkOrderItemEntity(id)

            ' PriceEntity and PriceListItemEntity come after the work order cases, while
            ' PriceListEntity sits in the alphabetical run above.
            Case GenericDBManager.EntityType.PriceEntity
                newEntity = New PriceEntity(id)

            Case GenericDBManager.EntityType.PriceListItemEntity
                newEntity = New PriceListItemEntity(id)


        End Select

        ' The caller gets a newly built object in every case except OwnerEntity, which can hand
        ' back the already shared CurrentOwner instance.
        Return newEntity
    End Function

    '- Create EntityCollection

    Public Function CreateEntityCollection(ByVal id As Integer, ByVal manager As ManagerEntity, ByVal owner As OwnerEntity, ByVal holder As GenericEntity) As GenericEntityCollection
        ' Uses the same Info lookup as CreateEntity(id): an unknown id gives Nothing, and Find
        ' needs a primary key on Info.
        Dim infos As DataTable = GenericEntity.Properties.Tables("Info")
        Dim info As DataRow = infos.Rows.Find(id)
        ' Remains Nothing when the id has no Info row.
        Dim newEntityCollection As GenericEntityCollection = Nothing

        If Not info Is Nothing Then
            ' The id's Info row selects the element type. Passing the id of an item therefore
            ' yields an ItemEntityCollection, not an item.
            Dim entityTypeId As Integer = AsInteger(info("EntityTypeId"), 0)
            Dim entityType As GenericDBManager.EntityType = System.Enum.Parse(GetType(GenericDBManager.EntityType), entityTypeId)

            ' manager, owner and holder pass through unchanged. The switch decides which of them,
            ' if any, reaches the collection's constructor.
            newEntityCollection = CreateEntityCollection(entityType, id, manager, owner, holder)
        End If

        Return newEntityCollection
    End Function

    ''' <summary>
    ''' For callers that know the element type but have no id. It forwards with id 0 and so reaches
    ''' the same switch as the id-based overload.
    ''' </summary>
    Public Function CreateEntityCollection(ByVal entityType As GenericDBManager.EntityType, ByVal manager As ManagerEntity, ByVal owner As OwnerEntity, ByVal holder As GenericEntity) As GenericEntityCollection
        Return CreateEntityCollection(entityType, 0, manager, owner, holder)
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

        ' An argument a type does not take is dropped without any check.
        ' CreateEntityCollection(ItemEntity, Nothing, someOwner, Nothing) gives New
        ' ItemEntityCollection(someOwner), and CreateEntityCollection(ColorEntity, m, o, h) gives
        ' New ColorEntityCollection() with all three ignored. Nothing passed for the argument a
        ' type does take is handed on as Nothing.
        Select Case entityType
            Case GenericDBManager.EntityType.AddressEntity
                newEntityCollection = New AddressEntityCollection()

            Case GenericDBManager.EntityType.AssetEntity
                newEntityCollection = New AssetEntityCollection()

            Case GenericDBManager.EntityType.AssetTypeEntity
                newEntityCollection = New AssetTypeEntityCollection(manager)

            Case GenericDBManager.EntityType.CategoryEntity
                newEntityCollection = New CategoryEntityCollection(owner)

            Case GenericDBManager.EntityType.ColorEntity
                newEntityCollection = New ColorEntityCollection()

            ' The entity case for Configuration passes Nothing as a second constructor argument,
            ' but the Configuration collection takes no context at all.
            Case GenericDBManager.EntityType.ConfigurationEntity
                newEntityCollection = New ConfigurationEntityCollection()

            Case GenericDBManager.EntityType.ContactEntity
                newEntityCollection = New ContactEntityCollection(owner)

            Case GenericDBManager.EntityType.CountryEntity
                newEntityCollection = New CountryEntityCollection()

            Case GenericDBManager.EntityType.CultureEntity
                newEntityCollection = New CultureEntityCollection()

            Case GenericDBManager.EntityType.CycleCountingEntity
                newEntityCollection = New CycleCountingEntityCollection()

            Case GenericDBManager.EntityType.CycleCountingStatusEntity
                ' Scoped by manager, matching GetCycleCountingStatusTypes, which loads by
                ' ManagerId.
                newEntityCollection = New CycleCountingStatusEntityCollection(manager)

            Case GenericDBManager.EntityType.DateRangeEntity
                ' Scoped by owner, matching GetDateRanges, which loads by OwnerId.
                newEntityCollection = New DateRangeEntityCollection(owner)


            Case GenericDBManager.EntityType.IdentityEntity
                newEntityCollection = New IdentityEntityCollection(holder)

            Case GenericDBManager.EntityType.ItemEntity
                newEntityCollection = New ItemEntityCollection(owner)

            Case GenericDBManager.EntityType.LengthUnitEntity
                newEntityCollection = New LengthUnitEntityCollection(owner)

            Case GenericDBManager.EntityType.LocationEntity
                newEntityCollection = New LocationEntityCollection()

            Case GenericDBManager.EntityType.LocationTypeEntity
                newEntityCollection = New LocationTypeEntityCollection()

            Case GenericDBManager.EntityType.ManagerEntity
                newEntityCollection = New ManagerEntityCollection()

            Case GenericDBManager.EntityType.ManufacturerEntity
                newEntityCollection = New ManufacturerEntityCollection(owner)

            Case GenericDBManager.EntityType.ModuleEntity
                newEntityCollection = New ModuleEntityCollection()

            ' Owners are listed by manager. The owner argument is not used for this type, so
            ' listing owners needs a ManagerEntity even when an owner is at hand.
            Case GenericDBManager.EntityType.OwnerEntity
                newEntityCollection = New OwnerEntityCollection(manager)

            Case GenericDBManager.EntityType.PackageTypeEntity
                newEntityCollection = New PackageTypeEntityCollection(owner)


            Case GenericDBManager.EntityType.RatioEntity
                newEntityCollection = New RatioEntityCollection(owner)

            Case GenericDBManager.EntityType.ReferenceEntity
                newEntityCollection = New ReferenceEntityCollection(owner)

            Case GenericDBManager.EntityType.ReferenceTypeEntity
                newEntityCollection = New ReferenceTypeEntityCollection(owner)

            Case GenericDBManager.EntityType.RoleEntity
                newEntityCollection = New RoleEntityCollection()


            Case GenericDBManager.EntityType.ServiceEntity
                newEntityCollection = New ServiceEntityCollection()

            Case GenericDBManager.EntityType.ShipmentClassEntity
                newEntityCollection = New ShipmentClassEntityCollection(owner)

            Case GenericDBManager.EntityType.ShippingMethodEntity
                newEntityCollection = New ShippingMethodEntityCollection(owner)

            Case GenericDBManager.EntityType.ShippingReferenceEntity
                newEntityCollection = New ShippingReferenceEntityCollection(owner)

            Case GenericDBManager.EntityType.UserEntity
                newEntityCollection = New UserEntityCollection()


            Case GenericDBManager.EntityType.WarehouseEntity
                newEntityCollection = New WarehouseEntityCollection()

            Case GenericDBManager.EntityType.WeightUnitEntity
                newEntityCollection = New WeightUnitEntityCollection(owner)

            Case GenericDBManager.EntityType.WizardChoiceEntity
                newEntityCollection = New WizardChoiceEntityCollection()

            Case GenericDBManager.EntityType.WizardChoiceOptionEntity
                newEntityCollection = New WizardChoiceOptionEntityCollection()

            Case GenericDBManager.EntityType.WizardEntity
                newEntityCollection = New WizardEntityCollection()

            Case GenericDBManager.EntityType.WizardStateEntity
                newEntityCollection = New WizardStateEntityCollection()

            Case GenericDBManager.EntityType.WizardStateTypeEntity
                newEntityCollection = New WizardStateTypeEntityCollection()

            Case GenericDBManager.EntityType.WizardStepEntity
                newEntityCollection = New WizardStepEntityCollection()

            Case GenericDBManager.EntityType.WorkOrderEntity
                newEntityCollection = New WorkOrderEntityCollection(owner)

            Case GenericDBManager.EntityType.WorkOrderEntryEntity
                newEntityCollection = New WorkOrderEntryEntityCollection(owner)

            Case GenericDBManager.EntityType.WorkOrderItemEntity
                newEntityCollection = New WorkOrderItemEntityCollection(owner)

            ' All three price collections are owner-scoped, like the work order collections before
            ' them.
            Case GenericDBManager.EntityType.PriceEntity
                newEntityCollection = New PriceEntityCollection(owner)

            Case GenericDBManager.EntityType.PriceListEntity
                newEntityCollection = New PriceListEntityCollection(owner)

            Case GenericDBManager.EntityType.PriceListItemEntity
                newEntityCollection = New PriceListItemEntityCollection(owner)

        End Select

        ' Description, PaymentMethod and the other types with only an entity case come back as
        ' Nothing, so check the result before use.
        Return newEntityCollection
    End Function

End Class
