/*
 * Declares the named integer constants used by the WbemScripting COM types: timeouts,
 * authentication and impersonation levels, query, text, change, comparison and general call flags,
 * CIM value types, error codes, object text formats, connect options and privileges. Every enum
 * keeps the default int underlying type, and every enum except WbemConnectOptionsEnum carries a
 * GuidAttribute, which gives the type a fixed identity for COM interop. Callers pass and compare
 * the numeric values, so members can be reordered freely, but changing a value changes what is
 * sent. No enum has the Flags attribute, so a combined value that names no member prints as a
 * plain number.
 */
namespace WbemScripting
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The enum has only one member, -1. Because the underlying type is int, any other int can
    /// still be cast to WbemTimeout, and ToString prints it as its number.
    /// </summary>
    [GuidAttribute("BF078C2A-07D9-11D2-8B21-00600806D9B6")]
    public enum WbemTimeout
    {
        
        wbemTimeoutInfinite = -1,
    }

    [GuidAttribute("B54D66E7-2287-11D2-8B33-00600806D9B6")]
    public enum WbemAuthenticationLevelEnum
    {
        
        /// <summary>
        /// The levels run from 0 through 6 with no gaps, so a range test such as level &gt;=
        /// wbemAuthenticationLevelPktIntegrity matches exactly the last two members. Default is 0,
        /// which is also what default(WbemAuthenticationLevelEnum) yields.
        /// </summary>
        wbemAuthenticationLevelDefault = 0,

        wbemAuthenticationLevelNone = 1,

        wbemAuthenticationLevelConnect = 2,

        wbemAuthenticationLevelCall = 3,

        wbemAuthenticationLevelPkt = 4,

        wbemAuthenticationLevelPktIntegrity = 5,

        wbemAuthenticationLevelPktPrivacy = 6,
    }

    [GuidAttribute("4A249B76-FC9A-11D1-8B1E-00600806D9B6")]
    public enum WbemQueryFlagEnum
    {
        
        /// <summary>
        /// Deep is 0, so it is both the default value of the type and has no effect under bitwise
        /// OR. Shallow (1) and Prototype (2) are separate bits.
        /// </summary>
        wbemQueryFlagDeep = 0,

        wbemQueryFlagShallow = 1,

        wbemQueryFlagPrototype = 2,
    }

    [GuidAttribute("4A249B78-FC9A-11D1-8B1E-00600806D9B6")]
    public enum WbemTextFlagEnum
    {
        
        /// <summary>
        /// This is the only member, so 0, the default of the type, names nothing here.
        /// </summary>
        wbemTextFlagNoFlavors = 1,
    }

    [GuidAttribute("4A249B72-FC9A-11D1-8B1E-00600806D9B6")]
    public enum WbemChangeFlagEnum
    {
        
        /// <summary>
        /// CreateOrUpdate and UpdateCompatible share the value 0, so ToString or Enum.GetName on 0
        /// may return either name. Compare by value, not by name.
        /// </summary>
        wbemChangeFlagCreateOrUpdate = 0,

        wbemChangeFlagUpdateOnly = 1,

        wbemChangeFlagCreateOnly = 2,

        wbemChangeFlagUpdateCompatible = 0,

        /// <summary>
        /// From here on, each value is a single bit (32, 64, 128 and 65536) above the low values 0
        /// to 2, so one of each group can be ORed without overlap. For example, UpdateOnly |
        /// UpdateForceMode is 1 + 64 = 65. UpdateOnly | CreateOnly gives 3, which names no member.
        /// </summary>
        wbemChangeFlagUpdateSafeMode = 32,

        wbemChangeFlagUpdateForceMode = 64,

        wbemChangeFlagStrongValidation = 128,

        wbemChangeFlagAdvisory = 65536,
    }

    [GuidAttribute("4A249B7B-FC9A-11D1-8B1E-00600806D9B6")]
    public enum WbemCimtypeEnum
    {
        
        /// <summary>
        /// The values are neither in declaration order nor contiguous: they run from 2 (Sint16) up
        /// to 103 (Char16). A switch must therefore list members explicitly rather than rely on a
        /// numeric range. Enum.IsDefined rejects numbers such as 6 or 100 that name no member.
        /// </summary>
        wbemCimtypeSint8 = 16,
        
        wbemCimtypeUint8 = 17,
        
        wbemCimtypeSint16 = 2,
        
        wbemCimtypeUint16 = 18,
        
        wbemCimtypeSint32 = 3,
        
        wbemCimtypeUint32 = 19,
        
        wbemCimtypeSint64 = 20,
        
        wbemCimtypeUint64 = 21,
        
        wbemCimtypeReal32 = 4,
        
        wbemCimtypeReal64 = 5,
        
        wbemCimtypeBoolean = 11,
        
        wbemCimtypeString = 8,
        
        wbemCimtypeDatetime = 101,
        
        wbemCimtypeReference = 102,
        
        wbemCimtypeChar16 = 103,
        
        wbemCimtypeObject = 13,
    }

    [GuidAttribute("4A249B7C-FC9A-11D1-8B1E-00600806D9B6")]
    public enum WbemErrorEnum
    {
        
        /// <summary>
        /// wbemNoErr is the only zero, and every other member is negative, so value &lt; 0 picks
        /// out any listed error. Most codes rise by one per member, starting from wbemErrFailed.
        /// </summary>
        wbemNoErr = 0,
        
        wbemErrFailed = -2147217407,
        
        wbemErrNotFound = -2147217406,
        
        wbemErrAccessDenied = -2147217405,
        
        wbemErrProviderFailure = -2147217404,
        
        wbemErrTypeMismatch = -2147217403,
        
        wbemErrOutOfMemory = -2147217402,
        
        wbemErrInvalidContext = -2147217401,
        
        wbemErrInvalidParameter = -2147217400,
        
        wbemErrNotAvailable = -2147217399,
        
        wbemErrCriticalError = -2147217398,
        
        wbemErrInvalidStream = -2147217397,
        
        wbemErrNotSupported = -2147217396,
        
        wbemErrInvalidSuperclass = -2147217395,
        
        wbemErrInvalidNamespace = -2147217394,
        
        wbemErrInvalidObject = -2147217393,
        
        wbemErrInvalidClass = -2147217392,
        
        wbemErrProviderNotFound = -2147217391,
        
        wbemErrInvalidProviderRegistration = -2147217390,
        
        wbemErrProviderLoadFailure = -2147217389,
        
        wbemErrInitializationFailure = -2147217388,
        
        wbemErrTransportFailure = -2147217387,
        
        wbemErrInvalidOperation = -2147217386,
        
        wbemErrInvalidQuery = -2147217385,
        
        wbemErrInvalidQueryType = -2147217384,
        
        wbemErrAlreadyExists = -2147217383,
        
        wbemErrOverrideNotAllowed = -2147217382,
        
        wbemErrPropagatedQualifier = -2147217381,
        
        wbemErrPropagatedProperty = -2147217380,
        
        wbemErrUnexpected = -2147217379,
        
        wbemErrIllegalOperation = -2147217378,
        
        wbemErrCannotBeKey = -2147217377,
        
        wbemErrIncompleteClass = -2147217376,
        
        wbemErrInvalidSyntax = -2147217375,
        
        wbemErrNondecoratedObject = -2147217374,
        
        wbemErrReadOnly = -2147217373,
        
        wbemErrProviderNotCapable = -2147217372,
        
        wbemErrClassHasChildren = -2147217371,
        
        wbemErrClassHasInstances = -2147217370,
        
        wbemErrQueryNotImplemented = -2147217369,
        
        wbemErrIllegalNull = -2147217368,
        
        wbemErrInvalidQualifierType = -2147217367,
        
        wbemErrInvalidPropertyType = -2147217366,
        
        wbemErrValueOutOfRange = -2147217365,
        
        wbemErrCannotBeSingleton = -2147217364,
        
        wbemErrInvalidCimType = -2147217363,
        
        wbemErrInvalidMethod = -2147217362,
        
        wbemErrInvalidMethodParameters = -2147217361,
        
        wbemErrSystemProperty = -2147217360,
        
        wbemErrInvalidProperty = -2147217359,
        
        wbemErrCallCancelled = -2147217358,
        
        wbemErrShuttingDown = -2147217357,
        
        wbemErrPropagatedMethod = -2147217356,
        
        wbemErrUnsupportedParameter = -2147217355,
        
        wbemErrMissingParameter = -2147217354,
        
        wbemErrInvalidParameterId = -2147217353,
        
        wbemErrNonConsecutiveParameterIds = -2147217352,
        
        wbemErrParameterIdOnRetval = -2147217351,
        
        wbemErrInvalidObjectPath = -2147217350,
        
        wbemErrOutOfDiskSpace = -2147217349,
        
        wbemErrBufferTooSmall = -2147217348,
        
        wbemErrUnsupportedPutExtension = -2147217347,
        
        wbemErrUnknownObjectType = -2147217346,
        
        wbemErrUnknownPacketType = -2147217345,
        
        wbemErrMarshalVersionMismatch = -2147217344,
        
        wbemErrMarshalInvalidSignature = -2147217343,
        
        wbemErrInvalidQualifier = -2147217342,
        
        wbemErrInvalidDuplicateParameter = -2147217341,
        
        wbemErrTooMuchData = -2147217340,
        
        wbemErrServerTooBusy = -2147217339,
        
        wbemErrInvalidFlavor = -2147217338,
        
        wbemErrCircularReference = -2147217337,
        
        wbemErrUnsupportedClassUpdate = -2147217336,
        
        wbemErrCannotChangeKeyInheritance = -2147217335,
        
        /// <summary>
        /// The numbering jumps here: the six values between wbemErrCannotChangeKeyInheritance and
        /// this member name nothing. Stepping an error code by one does not always land on a
        /// defined member.
        /// </summary>
        wbemErrCannotChangeIndexInheritance = -2147217328,
        
        wbemErrTooManyProperties = -2147217327,
        
        wbemErrUpdateTypeMismatch = -2147217326,
        
        wbemErrUpdateOverrideNotAllowed = -2147217325,
        
        wbemErrUpdatePropagatedMethod = -2147217324,
        
        wbemErrMethodNotImplemented = -2147217323,
        
        wbemErrMethodDisabled = -2147217322,
        
        wbemErrRefresherBusy = -2147217321,
        
        wbemErrUnparsableQuery = -2147217320,
        
        wbemErrNotEventClass = -2147217319,
        
        wbemErrMissingGroupWithin = -2147217318,
        
        wbemErrMissingAggregationList = -2147217317,
        
        wbemErrPropertyNotAnObject = -2147217316,
        
        wbemErrAggregatingByObject = -2147217315,
        
        /// <summary>
        /// The numbering skips one value here; -2147217314 names no member.
        /// </summary>
        wbemErrUninterpretableProviderQuery = -2147217313,
        
        wbemErrBackupRestoreWinmgmtRunning = -2147217312,
        
        wbemErrQueueOverflow = -2147217311,
        
        wbemErrPrivilegeNotHeld = -2147217310,
        
        wbemErrInvalidOperator = -2147217309,
        
        wbemErrLocalCredentials = -2147217308,
        
        wbemErrCannotBeAbstract = -2147217307,
        
        wbemErrAmendedObject = -2147217306,
        
        wbemErrClientTooSlow = -2147217305,
        
        wbemErrNullSecurityDescriptor = -2147217304,
        
        wbemErrTimeout = -2147217303,
        
        wbemErrInvalidAssociation = -2147217302,
        
        wbemErrAmbiguousOperation = -2147217301,
        
        wbemErrQuotaViolation = -2147217300,
        
        wbemErrTransactionConflict = -2147217299,
        
        wbemErrForcedRollback = -2147217298,
        
        wbemErrUnsupportedLocale = -2147217297,
        
        wbemErrHandleOutOfDate = -2147217296,
        
        wbemErrConnectionFailed = -2147217295,
        
        wbemErrInvalidHandleRequest = -2147217294,
        
        wbemErrPropertyNameTooWide = -2147217293,
        
        wbemErrClassNameTooWide = -2147217292,
        
        wbemErrMethodNameTooWide = -2147217291,
        
        wbemErrQualifierNameTooWide = -2147217290,
        
        wbemErrRerunCommand = -2147217289,
        
        wbemErrDatabaseVerMismatch = -2147217288,
        
        wbemErrVetoPut = -2147217287,
        
        wbemErrVetoDelete = -2147217286,
        
        /// <summary>
        /// The numbering skips five values here, from -2147217285 through -2147217281.
        /// </summary>
        wbemErrInvalidLocale = -2147217280,
        
        wbemErrProviderSuspended = -2147217279,
        
        wbemErrSynchronizationRequired = -2147217278,
        
        wbemErrNoSchema = -2147217277,
        
        wbemErrProviderAlreadyRegistered = -2147217276,
        
        wbemErrProviderNotRegistered = -2147217275,
        
        wbemErrFatalTransportError = -2147217274,
        
        wbemErrEncryptedConnectionRequired = -2147217273,
        
        /// <summary>
        /// The last four members sit in two separate blocks above the preceding run. A test such as
        /// code &gt;= wbemErrFailed &amp;&amp; code &lt;= wbemErrEncryptedConnectionRequired
        /// therefore misses them.
        /// </summary>
        wbemErrRegistrationTooBroad = -2147213311,
        
        wbemErrRegistrationTooPrecise = -2147213310,
        
        /// <summary>
        /// This member is distinct from wbemErrTimeout (-2147217303). The two names differ only in
        /// their ending, so a check must use the exact member it means.
        /// </summary>
        wbemErrTimedout = -2147209215,
        
        wbemErrResetToDefault = -2147209214,
    }

    [GuidAttribute("4A249B79-FC9A-11D1-8B1E-00600806D9B6")]
    public enum WbemComparisonFlagEnum
    {
        
        /// <summary>
        /// IncludeAll is 0, and each other member is its own bit from 1 to 32, so options combine
        /// by OR. For example, IgnoreQualifiers | IgnoreCase is 1 + 16 = 17, and ToString on that
        /// result prints 17.
        /// </summary>
        wbemComparisonFlagIncludeAll = 0,

        wbemComparisonFlagIgnoreQualifiers = 1,

        wbemComparisonFlagIgnoreObjectSource = 2,

        wbemComparisonFlagIgnoreDefaultValues = 4,

        wbemComparisonFlagIgnoreClass = 8,

        wbemComparisonFlagIgnoreCase = 16,

        wbemComparisonFlagIgnoreFlavor = 32,
    }

    [GuidAttribute("09FF1992-EA0E-11D3-B391-00105A1F473A")]
    public enum WbemObjectTextFormatEnum
    {
        
        /// <summary>
        /// The values start at 1, so the type's default of 0 is not a defined format.
        /// </summary>
        wbemObjectTextFormatCIMDTD20 = 1,

        wbemObjectTextFormatWMIDTD20 = 2,
    }

    public enum WbemConnectOptionsEnum
    {
        
        /// <summary>
        /// This is the only member, a single bit with the value 128; 0 names no member of this
        /// enum.
        /// </summary>
        wbemConnectFlagUseMaxWait = 128,
    }

    [GuidAttribute("B54D66E8-2287-11D2-8B33-00600806D9B6")]
    public enum WbemImpersonationLevelEnum
    {
        
        /// <summary>
        /// The levels run from 1 through 4 with no member for 0. An unset field of this type holds
        /// 0, which Enum.IsDefined reports as undefined.
        /// </summary>
        wbemImpersonationLevelAnonymous = 1,

        wbemImpersonationLevelIdentify = 2,

        wbemImpersonationLevelImpersonate = 3,

        wbemImpersonationLevelDelegate = 4,
    }

    [GuidAttribute("176D2F70-5AF3-11D2-8B4A-00600806D9B6")]
    public enum WbemPrivilegeEnum
    {
        
        /// <summary>
        /// The members are numbered 1 through 27 in sequence, with no 0 and no gaps, so any int
        /// from 1 to 27 casts to exactly one member.
        /// </summary>
        wbemPrivilegeCreateToken = 1,

        wbemPrivilegePrimaryToken = 2,

        wbemPrivilegeLockMemory = 3,

        wbemPrivilegeIncreaseQuota = 4,

        wbemPrivilegeMachineAccount = 5,

        wbemPrivilegeTcb = 6,

        wbemPrivilegeSecurity = 7,

        wbemPrivilegeTakeOwnership = 8,

        wbemPrivilegeLoadDriver = 9,

        wbemPrivilegeSystemProfile = 10,

        wbemPrivilegeSystemtime = 11,

        wbemPrivilegeProfileSingleProcess = 12,

        wbemPrivilegeIncreaseBasePriority = 13,

        wbemPrivilegeCreatePagefile = 14,

        wbemPrivilegeCreatePermanent = 15,

        wbemPrivilegeBackup = 16,

        wbemPrivilegeRestore = 17,

        wbemPrivilegeShutdown = 18,

        wbemPrivilegeDebug = 19,

        wbemPrivilegeAudit = 20,

        wbemPrivilegeSystemEnvironment = 21,

        wbemPrivilegeChangeNotify = 22,

        wbemPrivilegeRemoteShutdown = 23,

        wbemPrivilegeUndock = 24,

        wbemPrivilegeSyncAgent = 25,

        wbemPrivilegeEnableDelegation = 26,

        wbemPrivilegeManageVolume = 27,
    }

    [GuidAttribute("4A249B73-FC9A-11D1-8B1E-00600806D9B6")]
    public enum WbemFlagEnum
    {
        
        /// <summary>
        /// Six members share the value 0: ReturnWhenComplete, Bidirectional, ReturnErrorObject,
        /// DontSendStatus, SendOnlySelected and GetDefault. Including any of them in an OR changes
        /// nothing, and ToString on 0 may return any one of those six names.
        /// </summary>
        wbemFlagReturnImmediately = 16,
        
        wbemFlagReturnWhenComplete = 0,
        
        wbemFlagBidirectional = 0,
        
        /// <summary>
        /// The non-zero members here are single bits, so ReturnImmediately | ForwardOnly is 16 + 32
        /// = 48. No member names 48, so it prints as 48.
        /// </summary>
        wbemFlagForwardOnly = 32,
        
        wbemFlagNoErrorObject = 64,
        
        wbemFlagReturnErrorObject = 0,
        
        wbemFlagSendStatus = 128,
        
        wbemFlagDontSendStatus = 0,
        
        wbemFlagEnsureLocatable = 256,
        
        wbemFlagDirectRead = 512,
        
        wbemFlagSendOnlySelected = 0,
        
        /// <summary>
        /// 131072 is a much higher single bit, so it combines with any of the lower flags without
        /// overlap.
        /// </summary>
        wbemFlagUseAmendedQualifiers = 131072,
        
        wbemFlagGetDefault = 0,
        
        /// <summary>
        /// SpawnInstance and UseCurrentTime both use the value 1. Once either is ORed into a value,
        /// the two cannot be told apart, and ToString on 1 may return either name.
        /// </summary>
        wbemFlagSpawnInstance = 1,
        
        wbemFlagUseCurrentTime = 1,
    }
}
