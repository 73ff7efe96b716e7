''' <summary>
''' EvalExpired is zero, so an uninitialised status reads as expired.
''' </summary>
Public Enum EnumLicenseStatus
    EvalExpired = 0
    EvalValid = 1
    KeyInvalid = 2
    KeyValid = 3
End Enum

''' <summary>
''' KeyValid is zero, so an unset reason reads as valid.
''' </summary>
Public Enum EnumKeyInvalidReason
    KeyValid = 0
    KeyInValid = 1
    KeyExpired = 2
    HardWareChanged = 3
End Enum

''' <summary>
''' Codes start at 1, so none collides with a zero exit code.
''' </summary>
Public Enum ApplicationExitCode
    Unknown = 1 ' must be non-zero
    Cancel = 2
    BadOrMissingParameters = 3
    FailedToActivate = 4
    FailedToDeactivate = 5
    LicenseActivated = 6
    LicenseDeactivated = 7
    OutOfMemory = 8
    WininetError = 9
    ActivationServerError = 10
    InvalidSerialNumber = 11
    ActivationDenied = 12
    EvalInstalled = 13
    AlreadyActivated = 14
End Enum

#Region "enumerations"
Public Enum EnumWantEvent
    acForceEvent = 1 'Events will be forced whether or not variable changes
    acEventifChange = 2 'Events will be forced to false is variable does not change
    acNoEvent = 3 'No events should be performed irrespective of variable change
End Enum

''' <summary>
''' No member is zero, so a default EnumfrmMode is not a defined mode.
''' </summary>
Public Enum EnumfrmMode
    acEditM = 1 'Edit Mode
    acAddM = 2 'ADD Mode
    acFillM = 3 'FILL Mode
    acCopyM = 4 'COPY Mode or the Set-up
    modefilter = 5
    modemulti = 6
    modeRemove = 7
End Enum

''' <summary>
''' Numbering starts at 3, so zero, 1 and 2 are not defined modes.
''' </summary>
Public Enum EnumViewMode
    acSelectM = 3 'Show forms with SELECT buttons
    acBrowseM = 4 'Show forms with APPLY or CLOSE buttons
    acNormalM = 5 'Show forms with all buttons
    acDefineM = 6
    eTabular = 7
    epChange = 8
End Enum

Public Enum EnumViewCallType
    acNormal = 1
    acRefresh = 2
    acFilter = 3
End Enum

Public Enum EnumViewState
    acNoView = 1
    acAllClear = 2
    acGotData = 3
    acDidFormat = 4
End Enum

Public Enum EnumEditType
    acCommandAndEdit = 0
    acCommandOnly = 1
    acEditOnly = 2
    eForm = 3
    eGrid = 4
End Enum

''' <summary>
''' acDefault is zero, so an unset value defers to the default rather than true or false.
''' </summary>
Public Enum EnumDefaultableBoolean
    acDefault = 0
    acTrue = 1
    acFalse = 2
End Enum

Public Enum EnumFillBehaviour
    acFillIfCalculated = 0
    acForceFill = 1
    acUseExisting = 2
End Enum

Public Enum EnumVSaveAction
    acValidateOnly = 1
    acSaveOnly = 2
    acValidateAndSave = 3
End Enum

Public Enum EnumPrintWhat
    acAllBands = 0
    acMMR = 1
    acTopBand = 2
End Enum

Public Enum EnumLoadBehaviour
    acDefault = 0
    acForceDB = 1
    acForceXML = 2
End Enum

Public Enum EnumVMSMode
    'Specifies the modes in which
    'VMS works for any particular object.
    acItem = 1 'Only Header information
    acSubCat = 2 'Information present in the TABs of OM/BM/MTO
End Enum

Public Enum EnumGridID
    acMainGrid = 1 ' use root grid defined for the view type
    acDispGrid = 2
    acTotGrid = 3
    acFiltGrid = 4
    acXtraGrid = 5
    acAuxGrid = 6
End Enum

#End Region
