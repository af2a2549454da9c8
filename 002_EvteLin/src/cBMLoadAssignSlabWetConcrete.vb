Imports System.Runtime.InteropServices

''' <summary>
''' The Guid gives this interface its COM identity, and each DispId gives a member its dispatch
''' number. Changing either breaks clients already bound to the old values. GetAssigns returns one
''' array that SetAssigns does not take, ProgramGeneratedLoad, so that flag can be read but never
''' written back. NumberLoads is ByRef on GetAssigns, where the call reports the count, and ByVal on
''' SetAssigns, where the caller states it. Every parallel array is ByRef on both methods, so the
''' call may reassign the caller's arrays. AddNew takes one row's worth of the same fields, in the
''' same order as one index of the SetAssigns arrays. Delete takes only the Stage Name and
''' ConcretePourName, so within a Stage those two alone select the row it removes.
''' </summary>
<Guid("064bc2ee-b0d1-4f49-b308-622c05211e31")>
Public Interface cBMLoadAssignSlabWetConcrete
    ' Name: Name of an existing Stage
    ' Each array has NumberLoads elements
    <DispId(1)>
    Function GetAssigns(ByVal Name As String, ByRef NumberLoads As Integer, ByRef ConcretePourName() As String, ByRef TopSlabGroup() As String, ByRef SlabWeightFactor() As Double, ByRef HaunchLoadFactor() As Double, ByRef SIPFormLoadFactor() As Double, ByRef BridgeSectPermanentLoadFactor() As Double, ByRef BridgeSectTemporaryLoadFactor() As Double, ByRef AdditionalLoadPermanent() As Double, ByRef AdditionalLoadTemporary() As Double, ByRef ProgramGeneratedLoad() As Boolean) As Integer

    ' Name: Name of an existing Stage
    ' NumberLoads defines the array size
    ' Each array has NumberLoads elements
    ' ConcretePourName() is a list of concrete pour identifier for which load is being assigned
    ' and are those previously defined adhering to the defined Concrete Unit Weight options used to specify these loads.
    ' TopSlabGroup() is a list of bridge object group names for which load is being assigned
    ' and are those previously defined as a Top Slab Group adhering to the defined Concrete Unit Weight options used to specify these loads.
    ' SlabWeightFactor() is the deck slab weight factor.
    ' HaunchLoadFactor() is the haunch load factor.
    ' SIPFormLoadFactor() is the stay in place form load factor.
    ' BridgeSectPermanentLoadFactor() is the load factor for additional permanent bridge sectional loads
    ' BridgeSectTemporaryLoadFactor() is the load factor for additional temporary bridge sectional loads
    ' AdditionalLoadPermanent() is the additional permanentweight that acts at the slab concrete pour site on 
    ' precast girder section.
    ' AdditionalLoadTemporary() is the additional temporary load thatacts at the slab concrete pour site on 
    ' precast girder section.
    <DispId(2)>
    Function SetAssigns(ByVal Name As String, ByVal NumberLoads As Integer, ByRef ConcretePourName() As String, ByRef TopSlabGroup() As String, ByRef SlabWeightFactor() As Double, ByRef HaunchLoadFactor() As Double, ByRef SIPFormLoadFactor() As Double, ByRef BridgeSectPermanentLoadFactor() As Double, ByRef BridgeSectTemporaryLoadFactor() As Double, ByRef AdditionalLoadPermanent() As Double, ByRef AdditionalLoadTemporary() As Double) As Integer

    ' Name: Name of an existing Stage
    ' ConcretePourName is a concrete pour identifier for which load is being specified
    ' and is previously defined adhering to the defined Concrete Unit Weight options used to specify these loads.
    ' TopSlabGroup() is a bridge object group name for which load is being applied
    ' and is previously defined as a Top Slab Group adhering to the defined Concrete Unit Weight options used to specify these loads.
    ' SlabWeightFactor() is the deck slab weight factor.
    ' HaunchLoadFactor() is the haunch load factor.
    ' SIPFormLoadFactor() is the stay in place form load factor.
    ' BridgeSectPermanentLoadFactor is the load factor for additional permanent bridge sectional loads
    ' BridgeSectTemporaryLoadFactor is the load factor for additional temporary bridge sectional loads
    ' AdditionalLoadPermanent is the additional permanent weight that acts at the slab concrete pour site on 
    ' precast girder section.
    ' AdditionalLoadTemporary is the additional temporary load thatacts at the slab concrete pour site on 
    ' precast girder section.
    <DispId(3)>
    Function AddNew(ByVal Name As String, ByVal ConcretePourName As String, ByVal TopSlabGroup As String, ByVal SlabWeightFactor As Double, ByVal HaunchLoadFactor As Double, ByVal SIPFormLoadFactor As Double, ByVal BridgeSectPermanentLoadFactor As Double, ByVal BridgeSectTemporaryLoadFactor As Double, ByVal AdditionalLoadPermanent As Double, ByVal AdditionalLoadTemporary As Double) As Integer

    ' Name: Name of an existing Stage
    ' ConcretePourName is a concrete pour identifier for 
    ' which a slab load is being deleted and is previously 
    ' defined adhering to the defined Concrete Unit Weight 
    ' options used to specify these loads.
    <DispId(4)>
    Function Delete(ByVal Name As String, ByVal ConcretePourName As String) As Integer

End Interface
