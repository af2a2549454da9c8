' Declares the COM contract for tabular model data. It lists tables and their fields, and fetches
' a table for display or for editing as a String array, CSV file or CSV string, with XML offered
' for display only. It accepts edited tables through the Set calls, and reads or sets the
' selections and output options named ForDisplay. Display getters take a FieldKeyList filter and a
' GroupName, while editing getters take only the GroupName. Every member returns an Integer, and
' each list output comes with a separate count. Early-bound slots follow the declaration order, so
' new members belong at the end.
Imports System.Runtime.InteropServices

<Guid("E761C67F-FB0A-4422-995B-56A429CBA99E")>
Public Interface cDatabaseTables

    ''' <summary>
    ''' FillImportLog is the only input. The four message counts and the ImportLog text come back by
    ''' reference, so callers must supply a variable for each.
    ''' </summary>
    <DispId(1)>
    Function ApplyEditedTables(FillImportLog As Boolean, ByRef NumFatalErrors As Integer, ByRef NumErrorMsgs As Integer, ByRef NumWarnMsgs As Integer, ByRef NumInfoMsgs As Integer, ByRef ImportLog As String) As Integer
    <DispId(2)>
    Function CancelTableEditing() As Integer
    ''' <summary>
    ''' Takes one TableKey and returns a TableVersion plus five arrays under a single NumberFields
    ''' count, with IsImportable as the only Boolean array.
    ''' </summary>
    <DispId(3)>
    Function GetAllFieldsInTable(TableKey As String, ByRef TableVersion As Integer, ByRef NumberFields As Integer, ByRef FieldKey() As String, ByRef FieldName() As String, ByRef Description() As String, ByRef UnitsString() As String, ByRef IsImportable() As Boolean) As Integer
    ''' <summary>
    ''' Differs from GetAvailableTables only by the extra IsEmpty array. Both return keys, names and
    ''' Integer ImportType values with one NumberTables count.
    ''' </summary>
    <DispId(4)>
    Function GetAllTables(ByRef NumberTables As Integer, ByRef TableKey() As String, ByRef TableName() As String, ByRef ImportType() As Integer, ByRef IsEmpty() As Boolean) As Integer
    <DispId(5)>
    Function GetAvailableTables(ByRef NumberTables As Integer, ByRef TableKey() As String, ByRef TableName() As String, ByRef ImportType() As Integer) As Integer
    ''' <summary>
    ''' Each selection getter pairs a count with a String array of names.
    ''' </summary>
    <DispId(6)>
    Function GetLoadCasesSelectedForDisplay(ByRef NumberSelectedLoadCases As Integer, ByRef LoadCaseList() As String) As Integer
    <DispId(7)>
    Function GetLoadCombinationsSelectedForDisplay(ByRef NumberSelectedLoadCombinations As Integer, ByRef LoadCombinationList() As String) As Integer
    <DispId(8)>
    Function GetLoadPatternsSelectedForDisplay(ByRef NumberSelectedLoadPatterns As Integer, ByRef LoadPatternList() As String) As Integer
    ''' <summary>
    ''' DispId jumps from 8 to 10 because 9 belongs to GetOutputOptionsForDisplay near the end. The
    ''' dispatch numbering follows these attributes, not the declaration order.
    ''' </summary>
    <DispId(10)>
    Function GetTableForDisplayArray(TableKey As String, ByRef FieldKeyList() As String, GroupName As String, ByRef TableVersion As Integer, ByRef FieldsKeysIncluded() As String, ByRef NumberRecords As Integer, ByRef TableData() As String) As Integer
    ''' <summary>
    ''' Takes csvFilePath by value, whereas the CSV-string variant passes csvString by reference. In
    ''' both, sepChar defaults to a comma.
    ''' </summary>
    <DispId(11)>
    Function GetTableForDisplayCSVFile(TableKey As String, ByRef FieldKeyList() As String, GroupName As String, ByRef TableVersion As Integer, csvFilePath As String, Optional sepChar As String = ",") As Integer
    <DispId(12)>
    Function GetTableForDisplayCSVString(TableKey As String, ByRef FieldKeyList() As String, GroupName As String, ByRef TableVersion As Integer, ByRef csvString As String, Optional sepChar As String = ",") As Integer
    ''' <summary>
    ''' IncludeSchema is passed ahead of the TableVersion output, and no editing counterpart returns
    ''' XML.
    ''' </summary>
    <DispId(13)>
    Function GetTableForDisplayXMLString(TableKey As String, ByRef FieldKeyList() As String, GroupName As String, IncludeSchema As Boolean, ByRef TableVersion As Integer, ByRef XMLTableData As String) As Integer
    ''' <summary>
    ''' Editing getters take no FieldKeyList and report the keys used in FieldsKeysIncluded.
    ''' </summary>
    <DispId(14)>
    Function GetTableForEditingArray(TableKey As String, GroupName As String, ByRef TableVersion As Integer, ByRef FieldsKeysIncluded() As String, ByRef NumberRecords As Integer, ByRef TableData() As String) As Integer
    <DispId(15)>
    Function GetTableForEditingCSVFile(TableKey As String, GroupName As String, ByRef TableVersion As Integer, csvFilePath As String, Optional sepChar As String = ",") As Integer
    <DispId(16)>
    Function GetTableForEditingCSVString(TableKey As String, GroupName As String, ByRef TableVersion As Integer, ByRef csvString As String, Optional sepChar As String = ",") As Integer
    ''' <summary>
    ''' The selection setters take only the name array, passed ByRef, with no count argument.
    ''' </summary>
    <DispId(17)>
    Function SetLoadCasesSelectedForDisplay(ByRef LoadCaseList() As String) As Integer
    <DispId(18)>
    Function SetLoadCombinationsSelectedForDisplay(ByRef LoadCombinationList() As String) As Integer
    <DispId(19)>
    Function SetLoadPatternsSelectedForDisplay(ByRef LoadPatternList() As String) As Integer
    ''' <summary>
    ''' NumberRecords is passed by value here, while GetTableForEditingArray returns it by
    ''' reference. TableVersion stays ByRef in both.
    ''' </summary>
    <DispId(21)>
    Function SetTableForEditingArray(TableKey As String, ByRef TableVersion As Integer, ByRef FieldsKeysIncluded() As String, NumberRecords As Integer, ByRef TableData() As String) As Integer
    <DispId(22)>
    Function SetTableForEditingCSVFile(TableKey As String, ByRef TableVersion As Integer, csvFilePath As String, Optional sepChar As String = ",") As Integer
    <DispId(23)>
    Function SetTableForEditingCSVString(TableKey As String, ByRef TableVersion As Integer, ByRef csvString As String, Optional sepChar As String = ",") As Integer
    <DispId(24)>
    Function ShowTablesInExcel(ByRef TableKeyList() As String, WindowHandle As Integer) As Integer
    ''' <summary>
    ''' DispId 39 is the highest in use and sits out of sequence here. Since 1 through 39 are each
    ''' assigned once, a new member needs a number above 39 so it does not collide with existing
    ''' late-bound calls.
    ''' </summary>
    <DispId(39)>
    Function GetObsoleteTableKeyList(ByRef NumberTableKeys As Integer, ByRef TableKeyList() As String, ByRef NotesList() As String) As Integer

    ''' <summary>
    ''' Returns eighteen values by reference: three BaseReaction Doubles, two mode ranges each led
    ''' by an all-modes flag, and nine Integers from ModalHistory to BridgeDesign.
    ''' </summary>
    <DispId(25)>
    Function GetTableOutputOptionsForDisplay(ByRef BaseReactionGX As Double, ByRef BaseReactionGY As Double, ByRef BaseReactionGZ As Double, ByRef IsAllModes As Boolean, ByRef StartMode As Integer, ByRef EndMode As Integer, ByRef IsAllBucklingModes As Boolean, ByRef StartBucklingMode As Integer, ByRef EndBucklingMode As Integer, ByRef ModalHistory As Integer, ByRef DirectHistory As Integer, ByRef NonlinearStatic As Integer, ByRef MultistepStatic As Integer, ByRef SteadyState As Integer, ByRef SteadyStateOption As Integer, ByRef PowerSpectralDensity As Integer, ByRef Combo As Integer, ByRef BridgeDesign As Integer) As Integer
    ''' <summary>
    ''' Takes the same eighteen values by value and in the same order in which the getter returns
    ''' them.
    ''' </summary>
    <DispId(26)>
    Function SetTableOutputOptionsForDisplay(BaseReactionGX As Double, BaseReactionGY As Double, BaseReactionGZ As Double, IsAllModes As Boolean, StartMode As Integer, EndMode As Integer, IsAllBucklingModes As Boolean, StartBucklingMode As Integer, EndBucklingMode As Integer, ModalHistory As Integer, DirectHistory As Integer, NonlinearStatic As Integer, MultistepStatic As Integer, SteadyState As Integer, SteadyStateOption As Integer, PowerSpectralDensity As Integer, Combo As Integer, BridgeDesign As Integer) As Integer
    ''' <summary>
    ''' Six named-set selections follow, with the setters at DispIds 33 to 38 matching the getters
    ''' at 27 to 32 in the same order.
    ''' </summary>
    <DispId(27)>
    Function GetGeneralizedDisplacementsSelectedForDisplay(ByRef NumberSelectedGeneralizedDisplacements As Integer, ByRef GeneralizedDisplacementList() As String) As Integer
    <DispId(28)>
    Function GetSectionCutsSelectedForDisplay(ByRef NumberSelectedSectionCuts As Integer, ByRef SectionCutList() As String) As Integer
    <DispId(29)>
    Function GetElementVirtualWorkNamedSetsSelectedForDisplay(ByRef NumberSelectedElementVirtualWorkNamedSets As Integer, ByRef ElementVirtualWorkNamedSetList() As String) As Integer
    <DispId(30)>
    Function GetPushoverNamedSetsSelectedForDisplay(ByRef NumberSelectedPushoverNamedSets As Integer, ByRef PushoverNamedSetList() As String) As Integer
    <DispId(31)>
    Function GetJointResponseSpectraNamedSetsSelectedForDisplay(ByRef NumberSelectedJointResponseSpectraNamedSets As Integer, ByRef JointResponseSpectraNamedSetList() As String) As Integer
    <DispId(32)>
    Function GetPlotFunctionTracesNamedSetsSelectedForDisplay(ByRef NumberSelectedPlotFunctionTracesNamedSets As Integer, ByRef PlotFunctionTracesNamedSetList() As String) As Integer
    <DispId(33)>
    Function SetGeneralizedDisplacementsSelectedForDisplay(ByRef GeneralizedDisplacementList() As String) As Integer
    <DispId(34)>
    Function SetSectionCutsSelectedForDisplay(ByRef SectionCutList() As String) As Integer
    <DispId(35)>
    Function SetElementVirtualWorkNamedSetsSelectedForDisplay(ByRef ElementVirtualWorkNamedSetList() As String) As Integer
    <DispId(36)>
    Function SetPushoverNamedSetsSelectedForDisplay(ByRef PushoverNamedSetList() As String) As Integer
    <DispId(37)>
    Function SetJointResponseSpectraNamedSetsSelectedForDisplay(ByRef JointResponseSpectraNamedSetList() As String) As Integer
    <DispId(38)>
    Function SetPlotFunctionTracesNamedSetsSelectedForDisplay(ByRef PlotFunctionTracesNamedSetList() As String) As Integer

    ''' <summary>
    ''' Returns fifteen values, starting with a user base-reaction flag and its coordinates. Its
    ''' MultistepStatic, NonlinearStatic, ModalHistory and DirectHistory run is ordered differently
    ''' from GetTableOutputOptionsForDisplay, so positional callers must follow each signature
    ''' separately.
    ''' </summary>
    <DispId(9)>
    Function GetOutputOptionsForDisplay(ByRef IsUserBaseReactionLocation As Boolean, ByRef UserBaseReactionX As Double, ByRef UserBaseReactionY As Double, ByRef UserBaseReactionZ As Double, ByRef IsAllModes As Boolean, ByRef StartMode As Integer, ByRef EndMode As Integer, ByRef IsAllBucklingModes As Boolean, ByRef StartBucklingMode As Integer, ByRef EndBucklingMode As Integer, ByRef MultistepStatic As Integer, ByRef NonlinearStatic As Integer, ByRef ModalHistory As Integer, ByRef DirectHistory As Integer, ByRef Combo As Integer) As Integer
    ''' <summary>
    ''' Mirrors GetOutputOptionsForDisplay value for value, including that reordered run of
    ''' Integers.
    ''' </summary>
    <DispId(20)>
    Function SetOutputOptionsForDisplay(IsUserBaseReactionLocation As Boolean, UserBaseReactionX As Double, UserBaseReactionY As Double, UserBaseReactionZ As Double, IsAllModes As Boolean, StartMode As Integer, EndMode As Integer, IsAllBucklingModes As Boolean, StartBucklingMode As Integer, EndBucklingMode As Integer, MultistepStatic As Integer, NonlinearStatic As Integer, ModalHistory As Integer, DirectHistory As Integer, Combo As Integer) As Integer

End Interface
