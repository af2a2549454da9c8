''' <summary>
''' Declares a COM-visible contract, fixed by its GUID, for reading and writing Double values per
''' item. Overwrites are keyed by a name and an item number, while preferences are keyed by an item
''' number alone; every method returns an Integer.
''' </summary>
<System.Runtime.InteropServices.Guid("1f45b17c-87ac-4c2c-8611-806a9fb2f0df")>
Public Interface cDCoCSA_A23_3_24
    ''' <summary>
    ''' Both the value and the ProgDet flag come back through ByRef arguments, so callers read them
    ''' from the variables they pass in.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(1)>
    Function GetOverwrite(ByVal Name As String,
                          ByVal Item As Integer,
                          ByRef Value As Double,
                          ByRef ProgDet As Boolean) As Integer

    <System.Runtime.InteropServices.DispId(2)>
    Function GetPreference(ByVal Item As Integer,
                           ByRef Value As Double) As Integer

    ''' <summary>
    ''' When ItemType is omitted, eItemType.Objects is passed; DispIds fix dispatch identifiers that
    ''' late-bound callers depend on.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(3)>
    Function SetOverwrite(ByVal Name As String,
                               ByVal Item As Integer,
                               ByVal Value As Double,
                               Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <System.Runtime.InteropServices.DispId(4)>
    Function SetPreference(ByVal Item As Integer,
                           ByVal Value As Double) As Integer


End Interface
