Option Strict Off
Option Explicit On
''' <summary>
''' Shared error state for the whole program. G_GetWinErrMsg fills G_lngLastErr and G_strLastErrMsg,
''' and other modules read them afterwards. There is one copy of each value per process, and every
''' call replaces both, so a caller that still needs an earlier code or message must copy it before
''' the next call. Err.LastDllError is a 32-bit Integer, the same width as the Windows error
''' code, so no bits are lost. The value is signed, though: a code with the top bit set arrives as a
''' negative number, for example &amp;H80000000 as -2147483648.
''' </summary>
Module mdlAPIErr
	
	'Win32 API function to get the last DLL error's value
	Declare Function GetLastError Lib "kernel32" () As Integer
	
	'
	' //////////////////////////////////////////////////////////////////////////////////
	' // Other publics
	' //////////////////////////////////////////////////////////////////////////////////
	'
	' Global Api Number errors
	' Always use this when an API call returns a Long number error
	Public G_lngLastErr As Integer ' Last error collected using Err.LastDllError
	''' <summary>
	''' Until G_GetWinErrMsg first runs, this holds Nothing rather than an empty string, because a
	''' String field starts as Nothing. After any call it holds a string, which may be empty. An
	''' empty message never means success by itself, since unlisted codes and many listed ones both
	''' leave it empty; G_lngLastErr is the value to test.
	''' </summary>
	Public G_strLastErrMsg As String ' This is the last error string collected by the above global function
	'
	' //////////////////////////////////////////////////////////////////////////////////
	' // Error type constants used by various modules
	' //////////////////////////////////////////////////////////////////////////////////
	'
	Public Const EPT_S_CANT_CREATE As Short = 1899
	''' <summary>
	''' As Short constants widen to Integer when the Select Case in G_GetWinErrMsg compares them
	''' with G_lngLastErr, and widening keeps the value, so 1752 here equals a last error of 1752. A
	''' new constant has to fit the Short range of -32768 to 32767. The compiler rejects a value
	''' such as 70000 declared As Short, which is why the ERROR_SEVERITY_ values further down are
	''' declared As Integer.
	''' </summary>
	Public Const EPT_S_CANT_PERFORM_OP As Short = 1752
	Public Const EPT_S_INVALID_ENTRY As Short = 1751
	Public Const EPT_S_NOT_REGISTERED As Short = 1753
	''' <summary>
	''' Public members of a module can be used anywhere in the project without the module name. A
	''' caller can therefore write If G_lngLastErr = ERROR_ACCESS_DENIED right after G_GetWinErrMsg.
	''' That test agrees with the Case for 5 in the Select Case, because both compare the same
	''' Integer with the widened Short value.
	''' </summary>
	Public Const ERROR_ACCESS_DENIED As Short = 5
	Public Const ERROR_ACCOUNT_DISABLED As Short = 1331
	Public Const ERROR_ACCOUNT_EXPIRED As Short = 1793
	Public Const ERROR_ACCOUNT_RESTRICTION As Short = 1327
	Public Const ERROR_ADAP_HDW_ERR As Short = 57
	Public Const ERROR_ALIAS_EXISTS As Short = 1379
	Public Const ERROR_ALLOTTED_SPACE_EXCEEDED As Short = 1344
	Public Const ERROR_ALREADY_ASSIGNED As Short = 85
	''' <summary>
	''' ERROR_ALREADY_EXISTS (183, &amp;HB7) and ERROR_FILE_EXISTS (80) are separate codes, each
	''' with its own branch and its own text in G_GetWinErrMsg. A check for an existing file that
	''' compares G_lngLastErr with only one of them misses the other.
	''' </summary>
	Public Const ERROR_ALREADY_EXISTS As Short = 183
	Public Const ERROR_ALREADY_RUNNING_LKG As Short = 1074
	Public Const ERROR_ALREADY_WAITING As Short = 1904
	Public Const ERROR_ARENA_TRASHED As Short = 7
	Public Const ERROR_ARITHMETIC_OVERFLOW As Short = 534
	Public Const ERROR_ATOMIC_LOCKS_NOT_SUPPORTED As Short = 174
	''' <summary>
	''' Visual Basic identifiers are not case-sensitive, so ERROR_AUTODATASEG_EXCEEDS_64K with a
	''' capital K names this same constant. The same holds for ERROR_ITERATED_DATA_EXCEEDS_64k
	''' further down. A second declaration that differs from one of these only in letter case would
	''' clash with it.
	''' </summary>
	Public Const ERROR_AUTODATASEG_EXCEEDS_64k As Short = 199
	Public Const ERROR_BAD_ARGUMENTS As Short = 160
	Public Const ERROR_BAD_COMMAND As Short = 22
	Public Const ERROR_BAD_DESCRIPTOR_FORMAT As Short = 1361
	Public Const ERROR_BAD_DEV_TYPE As Short = 66
	Public Const ERROR_BAD_DEVICE As Short = 1200
	''' <summary>
	''' ERROR_BAD_DRIVER (2001) and ERROR_BAD_DRIVER_LEVEL (119) share a name prefix but not a
	''' value. In G_GetWinErrMsg the first gets an empty message and the second gets text, so a
	''' shared prefix says nothing about what the user will see.
	''' </summary>
	Public Const ERROR_BAD_DRIVER As Short = 2001
	Public Const ERROR_BAD_DRIVER_LEVEL As Short = 119
	Public Const ERROR_BAD_ENVIRONMENT As Short = 10
	Public Const ERROR_BAD_EXE_FORMAT As Short = 193
	Public Const ERROR_BAD_FORMAT As Short = 11
	Public Const ERROR_BAD_IMPERSONATION_LEVEL As Short = 1346
	Public Const ERROR_BAD_INHERITANCE_ACL As Short = 1340
	Public Const ERROR_BAD_LENGTH As Short = 24
	Public Const ERROR_BAD_LOGON_SESSION_STATE As Short = 1365
	''' <summary>
	''' ERROR_BAD_NET_NAME (67) and ERROR_BAD_NETPATH (53, two lines down) are distinct codes, and
	''' each has its own text in G_GetWinErrMsg. Code that treats both as one network failure has to
	''' compare G_lngLastErr against both numbers.
	''' </summary>
	Public Const ERROR_BAD_NET_NAME As Short = 67
	Public Const ERROR_BAD_NET_RESP As Short = 58
	Public Const ERROR_BAD_NETPATH As Short = 53
	Public Const ERROR_BAD_PATHNAME As Short = 161
	Public Const ERROR_BAD_PIPE As Short = 230
	Public Const ERROR_BAD_PROFILE As Short = 1206
	Public Const ERROR_BAD_PROVIDER As Short = 1204
	Public Const ERROR_BAD_REM_ADAP As Short = 60
	Public Const ERROR_BAD_THREADID_ADDR As Short = 159
	Public Const ERROR_BAD_TOKEN_TYPE As Short = 1349
	Public Const ERROR_BAD_UNIT As Short = 20
	Public Const ERROR_BAD_USERNAME As Short = 2202
	Public Const ERROR_BAD_VALIDATION_CLASS As Short = 1348
	''' <summary>
	''' For the registry codes 1009 to 1022, G_GetWinErrMsg stores text for 1009 to 1013 and for
	''' 1021. Codes 1014 to 1020 and 1022 get an empty message.
	''' </summary>
	Public Const ERROR_BADDB As Short = 1009
	Public Const ERROR_BADKEY As Short = 1010
	Public Const ERROR_BEGINNING_OF_MEDIA As Short = 1102
	Public Const ERROR_BOOT_ALREADY_ACCEPTED As Short = 1076
	Public Const ERROR_BROKEN_PIPE As Short = 109
	''' <summary>
	''' Code 111 is matched by a branch whose text is about a file name that is too long, not about
	''' a buffer. ERROR_FILENAME_EXCED_RANGE (206) has similar wording of its own, so the message
	''' alone does not separate 111 from 206.
	''' </summary>
	Public Const ERROR_BUFFER_OVERFLOW As Short = 111
	Public Const ERROR_BUS_RESET As Short = 1111
	Public Const ERROR_BUSY As Short = 170
	Public Const ERROR_BUSY_DRIVE As Short = 142
	''' <summary>
	''' A last error of 120 gets text saying the API works only in Windows/NT mode.
	''' ERROR_NOT_SUPPORTED (50), which a caller may treat the same way, gets an empty message, so
	''' code that reacts to an unsupported call has to test the number.
	''' </summary>
	Public Const ERROR_CALL_NOT_IMPLEMENTED As Short = 120
	Public Const ERROR_CAN_NOT_COMPLETE As Short = 1003
	Public Const ERROR_CAN_NOT_DEL_LOCAL_WINS As Short = 4001
	Public Const ERROR_CANCEL_VIOLATION As Short = 173
	Public Const ERROR_CANNOT_COPY As Short = 266
	Public Const ERROR_CANNOT_FIND_WND_CLASS As Short = 1407
	Public Const ERROR_CANNOT_IMPERSONATE As Short = 1368
	Public Const ERROR_CANNOT_MAKE As Short = 82
	Public Const ERROR_CANNOT_OPEN_PROFILE As Short = 1205
	Public Const ERROR_CANT_ACCESS_DOMAIN_INFO As Short = 1351
	Public Const ERROR_CANT_DISABLE_MANDATORY As Short = 1310
	Public Const ERROR_CANT_OPEN_ANONYMOUS As Short = 1347
	Public Const ERROR_CANTOPEN As Short = 1011
	Public Const ERROR_CANTREAD As Short = 1012
	Public Const ERROR_CANTWRITE As Short = 1013
	Public Const ERROR_CHILD_MUST_BE_VOLATILE As Short = 1021
	Public Const ERROR_CHILD_NOT_COMPLETE As Short = 129
	Public Const ERROR_CHILD_WINDOW_MENU As Short = 1436
	Public Const ERROR_CIRCULAR_DEPENDENCY As Short = 1059
	Public Const ERROR_CLASS_ALREADY_EXISTS As Short = 1410
	Public Const ERROR_CLASS_DOES_NOT_EXIST As Short = 1411
	Public Const ERROR_CLASS_HAS_WINDOWS As Short = 1412
	Public Const ERROR_CLIPBOARD_NOT_OPEN As Short = 1418
	Public Const ERROR_CLIPPING_NOT_SUPPORTED As Short = 2005
	Public Const ERROR_CONNECTION_UNAVAIL As Short = 1201
	Public Const ERROR_CONTROL_ID_NOT_FOUND As Short = 1421
	Public Const ERROR_COUNTER_TIMEOUT As Short = 1121
	Public Const ERROR_CRC As Short = 23
	Public Const ERROR_CURRENT_DIRECTORY As Short = 16
	Public Const ERROR_DATABASE_DOES_NOT_EXIST As Short = 1065
	Public Const ERROR_DC_NOT_FOUND As Short = 1425
	''' <summary>
	''' In the service range 1051 to 1078, each code whose name starts with ERROR_SERVICE_ gets an
	''' empty message. Others in the same range get text, such as this one (1051),
	''' ERROR_CIRCULAR_DEPENDENCY (1059) and ERROR_DUPLICATE_SERVICE_NAME (1078).
	''' </summary>
	Public Const ERROR_DEPENDENT_SERVICES_RUNNING As Short = 1051
	Public Const ERROR_DESTROY_OBJECT_OF_OTHER_THREAD As Short = 1435
	Public Const ERROR_DEV_NOT_EXIST As Short = 55
	Public Const ERROR_DEVICE_ALREADY_REMEMBERED As Short = 1202
	Public Const ERROR_DEVICE_IN_USE As Short = 2404
	Public Const ERROR_DEVICE_NOT_PARTITIONED As Short = 1107
	Public Const ERROR_DIR_NOT_EMPTY As Short = 145
	Public Const ERROR_DIR_NOT_ROOT As Short = 144
	Public Const ERROR_DIRECT_ACCESS_HANDLE As Short = 130
	Public Const ERROR_DIRECTORY As Short = 267
	Public Const ERROR_DISCARDED As Short = 157
	Public Const ERROR_DISK_CHANGE As Short = 107
	Public Const ERROR_DISK_CORRUPT As Short = 1393
	''' <summary>
	''' Both 112 and ERROR_HANDLE_DISK_FULL (39) report a full disk, but they are different codes
	''' with different texts. A disk-full check on G_lngLastErr that accepts only one of them misses
	''' the other.
	''' </summary>
	Public Const ERROR_DISK_FULL As Short = 112
	Public Const ERROR_DISK_OPERATION_FAILED As Short = 1127
	Public Const ERROR_DISK_RECALIBRATE_FAILED As Short = 1126
	Public Const ERROR_DISK_RESET_FAILED As Short = 1128
	Public Const ERROR_DLL_INIT_FAILED As Short = 1114
	Public Const ERROR_DOMAIN_EXISTS As Short = 1356
	Public Const ERROR_DOMAIN_LIMIT_EXCEEDED As Short = 1357
	Public Const ERROR_DOMAIN_TRUST_INCONSISTENT As Short = 1810
	Public Const ERROR_DRIVE_LOCKED As Short = 108
	Public Const ERROR_DUP_DOMAINNAME As Short = 1221
	Public Const ERROR_DUP_NAME As Short = 52
	Public Const ERROR_DUPLICATE_SERVICE_NAME As Short = 1078
	Public Const ERROR_DYNLINK_FROM_INVALID_RING As Short = 196
	Public Const ERROR_EA_ACCESS_DENIED As Short = 994
	Public Const ERROR_EA_FILE_CORRUPT As Short = 276
	Public Const ERROR_EA_LIST_INCONSISTENT As Short = 255
	Public Const ERROR_EA_TABLE_FULL As Short = 277
	Public Const ERROR_EAS_DIDNT_FIT As Short = 275
	Public Const ERROR_EAS_NOT_SUPPORTED As Short = 282
	Public Const ERROR_END_OF_MEDIA As Short = 1100
	Public Const ERROR_ENVVAR_NOT_FOUND As Short = 203
	Public Const ERROR_EOM_OVERFLOW As Short = 1129
	Public Const ERROR_EVENTLOG_CANT_START As Short = 1501
	Public Const ERROR_EVENTLOG_FILE_CHANGED As Short = 1503
	Public Const ERROR_EVENTLOG_FILE_CORRUPT As Short = 1500
	Public Const ERROR_EXCEPTION_IN_SERVICE As Short = 1064
	Public Const ERROR_EXCL_SEM_ALREADY_OWNED As Short = 101
	Public Const ERROR_EXE_MARKED_INVALID As Short = 192
	Public Const ERROR_EXTENDED_ERROR As Short = 1208
	Public Const ERROR_FAIL_I24 As Short = 83
	Public Const ERROR_FAILED_SERVICE_CONTROLLER_CONNECT As Short = 1063
	Public Const ERROR_FILE_CORRUPT As Short = 1392
	Public Const ERROR_FILE_EXISTS As Short = 80
	Public Const ERROR_FILE_INVALID As Short = 1006
	''' <summary>
	''' A last error of 2 gets a text in G_GetWinErrMsg, while 3 (ERROR_PATH_NOT_FOUND) gets an
	''' empty message. A missing file and a missing directory therefore leave G_strLastErrMsg in
	''' different states.
	''' </summary>
	Public Const ERROR_FILE_NOT_FOUND As Short = 2
	Public Const ERROR_FILEMARK_DETECTED As Short = 1101
	Public Const ERROR_FILENAME_EXCED_RANGE As Short = 206
	Public Const ERROR_FLOPPY_BAD_REGISTERS As Short = 1125
	Public Const ERROR_FLOPPY_ID_MARK_NOT_FOUND As Short = 1122
	Public Const ERROR_FLOPPY_UNKNOWN_ERROR As Short = 1124
	Public Const ERROR_FLOPPY_WRONG_CYLINDER As Short = 1123
	Public Const ERROR_FULL_BACKUP As Short = 4004
	Public Const ERROR_FULLSCREEN_MODE As Short = 1007
	Public Const ERROR_GEN_FAILURE As Short = 31
	Public Const ERROR_GENERIC_NOT_MAPPED As Short = 1360
	Public Const ERROR_GROUP_EXISTS As Short = 1318
	Public Const ERROR_HANDLE_DISK_FULL As Short = 39
	Public Const ERROR_HANDLE_EOF As Short = 38
	Public Const ERROR_HOOK_NEEDS_HMOD As Short = 1428
	Public Const ERROR_HOOK_NOT_INSTALLED As Short = 1431
	Public Const ERROR_HOTKEY_ALREADY_REGISTERED As Short = 1409
	Public Const ERROR_HOTKEY_NOT_REGISTERED As Short = 1419
	Public Const ERROR_HWNDS_HAVE_DIFF_PARENT As Short = 1441
	Public Const ERROR_ILL_FORMED_PASSWORD As Short = 1324
	Public Const ERROR_INC_BACKUP As Short = 4003
	Public Const ERROR_INFLOOP_IN_RELOC_CHAIN As Short = 202
	''' <summary>
	''' ERROR_INSUFFICIENT_BUFFER (122) and ERROR_MORE_DATA (234) both concern a buffer that was too
	''' small. G_GetWinErrMsg gives 122 a text and leaves 234 empty, so retry logic has to be driven
	''' by G_lngLastErr.
	''' </summary>
	Public Const ERROR_INSUFFICIENT_BUFFER As Short = 122
	Public Const ERROR_INTERNAL_DB_CORRUPTION As Short = 1358
	Public Const ERROR_INTERNAL_DB_ERROR As Short = 1383
	Public Const ERROR_INTERNAL_ERROR As Short = 1359
	Public Const ERROR_INVALID_ACCEL_HANDLE As Short = 1403
	Public Const ERROR_INVALID_ACCESS As Short = 12
	Public Const ERROR_INVALID_ACCOUNT_NAME As Short = 1315
	Public Const ERROR_INVALID_ACL As Short = 1336
	Public Const ERROR_INVALID_ADDRESS As Short = 487
	Public Const ERROR_INVALID_AT_INTERRUPT_TIME As Short = 104
	Public Const ERROR_INVALID_BLOCK As Short = 9
	Public Const ERROR_INVALID_BLOCK_LENGTH As Short = 1106
	Public Const ERROR_INVALID_CATEGORY As Short = 117
	Public Const ERROR_INVALID_COMBOBOX_MESSAGE As Short = 1422
	Public Const ERROR_INVALID_COMPUTERNAME As Short = 1210
	Public Const ERROR_INVALID_CURSOR_HANDLE As Short = 1402
	Public Const ERROR_INVALID_DATA As Short = 13
	Public Const ERROR_INVALID_DATATYPE As Short = 1804
	Public Const ERROR_INVALID_DOMAIN_ROLE As Short = 1354
	Public Const ERROR_INVALID_DOMAIN_STATE As Short = 1353
	Public Const ERROR_INVALID_DOMAINNAME As Short = 1212
	Public Const ERROR_INVALID_DRIVE As Short = 15
	Public Const ERROR_INVALID_DWP_HANDLE As Short = 1405
	Public Const ERROR_INVALID_EA_HANDLE As Short = 278
	Public Const ERROR_INVALID_EA_NAME As Short = 254
	Public Const ERROR_INVALID_EDIT_HEIGHT As Short = 1424
	Public Const ERROR_INVALID_ENVIRONMENT As Short = 1805
	Public Const ERROR_INVALID_EVENT_COUNT As Short = 151
	Public Const ERROR_INVALID_EVENTNAME As Short = 1211
	Public Const ERROR_INVALID_EXE_SIGNATURE As Short = 191
	Public Const ERROR_INVALID_FILTER_PROC As Short = 1427
	Public Const ERROR_INVALID_FLAG_NUMBER As Short = 186
	Public Const ERROR_INVALID_FLAGS As Short = 1004
	Public Const ERROR_INVALID_FORM_NAME As Short = 1902
	Public Const ERROR_INVALID_FORM_SIZE As Short = 1903
	''' <summary>
	''' ERROR_INVALID_FUNCTION is 1, the smallest positive value here. Tracing codes 1 to 6 through
	''' G_GetWinErrMsg: 1, 2, 5 and 6 get text, while 3 and 4 get an empty message.
	''' </summary>
	Public Const ERROR_INVALID_FUNCTION As Short = 1
	Public Const ERROR_INVALID_GROUP_ATTRIBUTES As Short = 1345
	Public Const ERROR_INVALID_GROUPNAME As Short = 1209
	Public Const ERROR_INVALID_GW_COMMAND As Short = 1443
	''' <summary>
	''' ERROR_INVALID_HANDLE (6) is separate from ERROR_INVALID_TARGET_HANDLE (114) and from the
	''' window, menu, cursor, accelerator, hook and icon handle codes in the 1400s. All of these
	''' have their own texts, so the message can tell them apart as well as the number can.
	''' </summary>
	Public Const ERROR_INVALID_HANDLE As Short = 6
	Public Const ERROR_INVALID_HOOK_FILTER As Short = 1426
	Public Const ERROR_INVALID_HOOK_HANDLE As Short = 1404
	Public Const ERROR_INVALID_ICON_HANDLE As Short = 1414
	Public Const ERROR_INVALID_ID_AUTHORITY As Short = 1343
	Public Const ERROR_INVALID_INDEX As Short = 1413
	Public Const ERROR_INVALID_LB_MESSAGE As Short = 1432
	Public Const ERROR_INVALID_LEVEL As Short = 124
	Public Const ERROR_INVALID_LIST_FORMAT As Short = 153
	Public Const ERROR_INVALID_LOGON_HOURS As Short = 1328
	Public Const ERROR_INVALID_LOGON_TYPE As Short = 1367
	Public Const ERROR_INVALID_MEMBER As Short = 1388
	Public Const ERROR_INVALID_MENU_HANDLE As Short = 1401
	Public Const ERROR_INVALID_MESSAGE As Short = 1002
	Public Const ERROR_INVALID_MESSAGEDEST As Short = 1218
	Public Const ERROR_INVALID_MESSAGENAME As Short = 1217
	Public Const ERROR_INVALID_MINALLOCSIZE As Short = 195
	Public Const ERROR_INVALID_MODULETYPE As Short = 190
	Public Const ERROR_INVALID_MSGBOX_STYLE As Short = 1438
	Public Const ERROR_INVALID_NAME As Short = 123
	Public Const ERROR_INVALID_NETNAME As Short = 1214
	Public Const ERROR_INVALID_ORDINAL As Short = 182
	Public Const ERROR_INVALID_OWNER As Short = 1307
	''' <summary>
	''' ERROR_INVALID_PARAMETER is 87 (&amp;H57) and ERROR_INVALID_PASSWORD on the next line is 86.
	''' These neighbouring numbers are easy to confuse in a log, and G_GetWinErrMsg gives them
	''' unrelated texts.
	''' </summary>
	Public Const ERROR_INVALID_PARAMETER As Short = 87
	Public Const ERROR_INVALID_PASSWORD As Short = 86
	Public Const ERROR_INVALID_PASSWORDNAME As Short = 1216
	Public Const ERROR_INVALID_PIXEL_FORMAT As Short = 2000
	Public Const ERROR_INVALID_PRIMARY_GROUP As Short = 1308
	''' <summary>
	''' Of the constants whose names contain PRINT, only ERROR_INVALID_PRINTER_NAME (1801) and this
	''' one (1803) get text in G_GetWinErrMsg. Every other printer, print-queue and print-monitor
	''' code ends with an empty message.
	''' </summary>
	Public Const ERROR_INVALID_PRINTER_COMMAND As Short = 1803
	Public Const ERROR_INVALID_PRINTER_NAME As Short = 1801
	Public Const ERROR_INVALID_PRINTER_STATE As Short = 1906
	Public Const ERROR_INVALID_PRIORITY As Short = 1800
	Public Const ERROR_INVALID_SCROLLBAR_RANGE As Short = 1448
	Public Const ERROR_INVALID_SECURITY_DESCR As Short = 1338
	Public Const ERROR_INVALID_SEGDPL As Short = 198
	Public Const ERROR_INVALID_SEGMENT_NUMBER As Short = 180
	Public Const ERROR_INVALID_SEPARATOR_FILE As Short = 1799
	Public Const ERROR_INVALID_SERVER_STATE As Short = 1352
	Public Const ERROR_INVALID_SERVICE_ACCOUNT As Short = 1057
	Public Const ERROR_INVALID_SERVICE_CONTROL As Short = 1052
	Public Const ERROR_INVALID_SERVICE_LOCK As Short = 1071
	Public Const ERROR_INVALID_SERVICENAME As Short = 1213
	Public Const ERROR_INVALID_SHARENAME As Short = 1215
	Public Const ERROR_INVALID_SHOWWIN_COMMAND As Short = 1449
	Public Const ERROR_INVALID_SID As Short = 1337
	Public Const ERROR_INVALID_SIGNAL_NUMBER As Short = 209
	Public Const ERROR_INVALID_SPI_VALUE As Short = 1439
	Public Const ERROR_INVALID_STACKSEG As Short = 189
	Public Const ERROR_INVALID_STARTING_CODESEG As Short = 188
	Public Const ERROR_INVALID_SUB_AUTHORITY As Short = 1335
	Public Const ERROR_INVALID_TARGET_HANDLE As Short = 114
	Public Const ERROR_INVALID_THREAD_ID As Short = 1444
	Public Const ERROR_INVALID_TIME As Short = 1901
	Public Const ERROR_INVALID_USER_BUFFER As Short = 1784
	Public Const ERROR_INVALID_VERIFY_SWITCH As Short = 118
	Public Const ERROR_INVALID_WINDOW_HANDLE As Short = 1400
	Public Const ERROR_INVALID_WINDOW_STYLE As Short = 2002
	Public Const ERROR_INVALID_WORKSTATION As Short = 1329
	Public Const ERROR_IO_DEVICE As Short = 1117
	Public Const ERROR_IO_INCOMPLETE As Short = 996
	''' <summary>
	''' 997 is &amp;H3E5. Of the three neighbours 995, 996 and 997, G_GetWinErrMsg stores text only
	''' for 996 and 997; ERROR_OPERATION_ABORTED (995) gets an empty message.
	''' </summary>
	Public Const ERROR_IO_PENDING As Short = 997
	Public Const ERROR_IOPL_NOT_ENABLED As Short = 197
	Public Const ERROR_IRQ_BUSY As Short = 1119
	Public Const ERROR_IS_JOIN_PATH As Short = 147
	Public Const ERROR_IS_JOIN_TARGET As Short = 133
	Public Const ERROR_IS_JOINED As Short = 134
	Public Const ERROR_IS_SUBST_PATH As Short = 146
	Public Const ERROR_IS_SUBST_TARGET As Short = 149
	Public Const ERROR_IS_SUBSTED As Short = 135
	Public Const ERROR_ITERATED_DATA_EXCEEDS_64k As Short = 194
	Public Const ERROR_JOIN_TO_JOIN As Short = 138
	Public Const ERROR_JOIN_TO_SUBST As Short = 140
	Public Const ERROR_JOURNAL_HOOK_SET As Short = 1430
	Public Const ERROR_KEY_DELETED As Short = 1018
	Public Const ERROR_KEY_HAS_CHILDREN As Short = 1020
	Public Const ERROR_LABEL_TOO_LONG As Short = 154
	Public Const ERROR_LAST_ADMIN As Short = 1322
	Public Const ERROR_LB_WITHOUT_TABSTOPS As Short = 1434
	Public Const ERROR_LISTBOX_ID_NOT_FOUND As Short = 1416
	Public Const ERROR_LM_CROSS_ENCRYPTION_REQUIRED As Short = 1390
	Public Const ERROR_LOCAL_USER_SESSION_KEY As Short = 1303
	Public Const ERROR_LOCK_FAILED As Short = 167
	''' <summary>
	''' ERROR_LOCK_VIOLATION (33) sits one above ERROR_SHARING_VIOLATION (32). In G_GetWinErrMsg, 33
	''' gets a message and 32 gets none, so a file-in-use check based on the text catches only 33.
	''' </summary>
	Public Const ERROR_LOCK_VIOLATION As Short = 33
	Public Const ERROR_LOCKED As Short = 212
	Public Const ERROR_LOG_FILE_FULL As Short = 1502
	Public Const ERROR_LOGON_FAILURE As Short = 1326
	Public Const ERROR_LOGON_NOT_GRANTED As Short = 1380
	Public Const ERROR_LOGON_SESSION_COLLISION As Short = 1366
	Public Const ERROR_LOGON_SESSION_EXISTS As Short = 1363
	Public Const ERROR_LOGON_TYPE_NOT_GRANTED As Short = 1385
	Public Const ERROR_LUIDS_EXHAUSTED As Short = 1334
	Public Const ERROR_MAPPED_ALIGNMENT As Short = 1132
	Public Const ERROR_MAX_THRDS_REACHED As Short = 164
	Public Const ERROR_MEDIA_CHANGED As Short = 1110
	Public Const ERROR_MEMBER_IN_ALIAS As Short = 1378
	Public Const ERROR_MEMBER_IN_GROUP As Short = 1320
	Public Const ERROR_MEMBER_NOT_IN_ALIAS As Short = 1377
	Public Const ERROR_MEMBER_NOT_IN_GROUP As Short = 1321
	Public Const ERROR_MEMBERS_PRIMARY_GROUP As Short = 1374
	Public Const ERROR_META_EXPANSION_TOO_LONG As Short = 208
	Public Const ERROR_METAFILE_NOT_SUPPORTED As Short = 2003
	''' <summary>
	''' ERROR_MOD_NOT_FOUND (126) and ERROR_PROC_NOT_FOUND (127) both get an empty message. A
	''' failure to find a module cannot be told from a failure to find a procedure except through
	''' G_lngLastErr.
	''' </summary>
	Public Const ERROR_MOD_NOT_FOUND As Short = 126
	Public Const ERROR_MORE_DATA As Short = 234
	Public Const ERROR_MORE_WRITES As Short = 1120
	Public Const ERROR_MR_MID_NOT_FOUND As Short = 317
	Public Const ERROR_NEGATIVE_SEEK As Short = 131
	Public Const ERROR_NESTING_NOT_ALLOWED As Short = 215
	Public Const ERROR_NET_WRITE_FAULT As Short = 88
	Public Const ERROR_NETLOGON_NOT_STARTED As Short = 1792
	Public Const ERROR_NETNAME_DELETED As Short = 64
	Public Const ERROR_NETWORK_ACCESS_DENIED As Short = 65
	Public Const ERROR_NETWORK_BUSY As Short = 54
	''' <summary>
	''' At 6118 (&amp;H17E6) this is the largest of the Short constants, still well inside the Short
	''' range. The only larger values in the module are the ERROR_SEVERITY_ constants, and those are
	''' declared As Integer.
	''' </summary>
	Public Const ERROR_NO_BROWSER_SERVERS_FOUND As Short = 6118
	Public Const ERROR_NO_DATA As Short = 232
	Public Const ERROR_NO_DATA_DETECTED As Short = 1104
	Public Const ERROR_NO_IMPERSONATION_TOKEN As Short = 1309
	Public Const ERROR_NO_INHERITANCE As Short = 1391
	Public Const ERROR_NO_LOG_SPACE As Short = 1019
	Public Const ERROR_NO_LOGON_SERVERS As Short = 1311
	Public Const ERROR_NO_MEDIA_IN_DRIVE As Short = 1112
	''' <summary>
	''' ERROR_NO_MORE_FILES (18) can mark the normal end of a file search. G_GetWinErrMsg leaves its
	''' message empty, so a loop that stops on it has to compare G_lngLastErr with 18.
	''' </summary>
	Public Const ERROR_NO_MORE_FILES As Short = 18
	Public Const ERROR_NO_MORE_ITEMS As Short = 259
	Public Const ERROR_NO_MORE_SEARCH_HANDLES As Short = 113
	Public Const ERROR_NO_NET_OR_BAD_PATH As Short = 1203
	Public Const ERROR_NO_NETWORK As Short = 1222
	Public Const ERROR_NO_PROC_SLOTS As Short = 89
	Public Const ERROR_NO_QUOTAS_FOR_ACCOUNT As Short = 1302
	Public Const ERROR_NO_SCROLLBARS As Short = 1447
	Public Const ERROR_NO_SECURITY_ON_OBJECT As Short = 1350
	Public Const ERROR_NO_SHUTDOWN_IN_PROGRESS As Short = 1116
	Public Const ERROR_NO_SIGNAL_SENT As Short = 205
	Public Const ERROR_NO_SPOOL_SPACE As Short = 62
	Public Const ERROR_NO_SUCH_ALIAS As Short = 1376
	Public Const ERROR_NO_SUCH_DOMAIN As Short = 1355
	Public Const ERROR_NO_SUCH_GROUP As Short = 1319
	Public Const ERROR_NO_SUCH_LOGON_SESSION As Short = 1312
	Public Const ERROR_NO_SUCH_MEMBER As Short = 1387
	Public Const ERROR_NO_SUCH_PACKAGE As Short = 1364
	Public Const ERROR_NO_SUCH_PRIVILEGE As Short = 1313
	Public Const ERROR_NO_SUCH_USER As Short = 1317
	Public Const ERROR_NO_SYSTEM_MENU As Short = 1437
	Public Const ERROR_NO_TOKEN As Short = 1008
	Public Const ERROR_NO_TRUST_LSA_SECRET As Short = 1786
	Public Const ERROR_NO_TRUST_SAM_ACCOUNT As Short = 1787
	Public Const ERROR_NO_UNICODE_TRANSLATION As Short = 1113
	Public Const ERROR_NO_USER_SESSION_KEY As Short = 1394
	Public Const ERROR_NO_VOLUME_LABEL As Short = 125
	Public Const ERROR_NO_WILDCARD_CHARACTERS As Short = 1417
	Public Const ERROR_NOACCESS As Short = 998
	Public Const ERROR_NOLOGON_INTERDOMAIN_TRUST_ACCOUNT As Short = 1807
	Public Const ERROR_NOLOGON_SERVER_TRUST_ACCOUNT As Short = 1809
	Public Const ERROR_NOLOGON_WORKSTATION_TRUST_ACCOUNT As Short = 1808
	Public Const ERROR_NON_MDICHILD_WINDOW As Short = 1445
	Public Const ERROR_NONE_MAPPED As Short = 1332
	Public Const ERROR_NOT_ALL_ASSIGNED As Short = 1300
	Public Const ERROR_NOT_CHILD_WINDOW As Short = 1442
	Public Const ERROR_NOT_CONNECTED As Short = 2250
	Public Const ERROR_NOT_CONTAINER As Short = 1207
	Public Const ERROR_NOT_DOS_DISK As Short = 26
	''' <summary>
	''' ERROR_NOT_ENOUGH_MEMORY (8) and ERROR_OUTOFMEMORY (14) are two codes for running short of
	''' memory. Both get an empty message, so an out-of-memory report has to come from the number.
	''' </summary>
	Public Const ERROR_NOT_ENOUGH_MEMORY As Short = 8
	Public Const ERROR_NOT_ENOUGH_QUOTA As Short = 1816
	Public Const ERROR_NOT_ENOUGH_SERVER_MEMORY As Short = 1130
	Public Const ERROR_NOT_JOINED As Short = 136
	Public Const ERROR_NOT_LOCKED As Short = 158
	Public Const ERROR_NOT_LOGON_PROCESS As Short = 1362
	Public Const ERROR_NOT_OWNER As Short = 288
	Public Const ERROR_NOT_READY As Short = 21
	Public Const ERROR_NOT_REGISTRY_FILE As Short = 1017
	Public Const ERROR_NOT_SAME_DEVICE As Short = 17
	Public Const ERROR_NOT_SUBSTED As Short = 137
	Public Const ERROR_NOT_SUPPORTED As Short = 50
	Public Const ERROR_NOTIFY_ENUM_DIR As Short = 1022
	Public Const ERROR_NT_CROSS_ENCRYPTION_REQUIRED As Short = 1386
	Public Const ERROR_NULL_LM_PASSWORD As Short = 1304
	Public Const ERROR_OPEN_FAILED As Short = 110
	Public Const ERROR_OPEN_FILES As Short = 2401
	Public Const ERROR_OPERATION_ABORTED As Short = 995
	Public Const ERROR_OUT_OF_PAPER As Short = 28
	Public Const ERROR_OUT_OF_STRUCTURES As Short = 84
	Public Const ERROR_OUTOFMEMORY As Short = 14
	Public Const ERROR_PARTITION_FAILURE As Short = 1105
	Public Const ERROR_PASSWORD_EXPIRED As Short = 1330
	Public Const ERROR_PASSWORD_RESTRICTION As Short = 1325
	Public Const ERROR_PATH_BUSY As Short = 148
	Public Const ERROR_PATH_NOT_FOUND As Short = 3
	Public Const ERROR_PIPE_BUSY As Short = 231
	''' <summary>
	''' 535 (ERROR_PIPE_CONNECTED) and 536 (ERROR_PIPE_LISTENING) can be reported while a named-pipe
	''' connection is already made or still waiting, and a caller may count that as progress rather
	''' than failure. Both get an empty message, so that decision rests on G_lngLastErr.
	''' </summary>
	Public Const ERROR_PIPE_CONNECTED As Short = 535
	Public Const ERROR_PIPE_LISTENING As Short = 536
	Public Const ERROR_PIPE_NOT_CONNECTED As Short = 233
	Public Const ERROR_POPUP_ALREADY_ACTIVE As Short = 1446
	Public Const ERROR_POSSIBLE_DEADLOCK As Short = 1131
	Public Const ERROR_PRINT_CANCELLED As Short = 63
	Public Const ERROR_PRINT_MONITOR_ALREADY_INSTALLED As Short = 3006
	Public Const ERROR_PRINT_PROCESSOR_ALREADY_INSTALLED As Short = 3005
	Public Const ERROR_PRINTER_ALREADY_EXISTS As Short = 1802
	Public Const ERROR_PRINTER_DELETED As Short = 1905
	Public Const ERROR_PRINTER_DRIVER_ALREADY_INSTALLED As Short = 1795
	Public Const ERROR_PRINTER_DRIVER_IN_USE As Short = 3001
	Public Const ERROR_PRINTQ_FULL As Short = 61
	Public Const ERROR_PRIVATE_DIALOG_INDEX As Short = 1415
	Public Const ERROR_PRIVILEGE_NOT_HELD As Short = 1314
	Public Const ERROR_PROC_NOT_FOUND As Short = 127
	Public Const ERROR_PROCESS_ABORTED As Short = 1067
	Public Const ERROR_PUBLIC_ONLY_HOOK As Short = 1429
	Public Const ERROR_READ_FAULT As Short = 30
	Public Const ERROR_REC_NON_EXISTENT As Short = 4005
	Public Const ERROR_REDIR_PAUSED As Short = 72
	Public Const ERROR_REDIRECTOR_HAS_OPEN_HANDLES As Short = 1794
	Public Const ERROR_REGISTRY_CORRUPT As Short = 1015
	Public Const ERROR_REGISTRY_IO_FAILED As Short = 1016
	Public Const ERROR_REGISTRY_RECOVERED As Short = 1014
	Public Const ERROR_RELOC_CHAIN_XEEDS_SEGLIM As Short = 201
	Public Const ERROR_REM_NOT_LIST As Short = 51
	Public Const ERROR_REMOTE_SESSION_LIMIT_EXCEEDED As Short = 1220
	Public Const ERROR_REQ_NOT_ACCEP As Short = 71
	Public Const ERROR_RESOURCE_DATA_NOT_FOUND As Short = 1812
	Public Const ERROR_RESOURCE_LANG_NOT_FOUND As Short = 1815
	Public Const ERROR_RESOURCE_NAME_NOT_FOUND As Short = 1814
	Public Const ERROR_RESOURCE_TYPE_NOT_FOUND As Short = 1813
	Public Const ERROR_REVISION_MISMATCH As Short = 1306
	Public Const ERROR_RING2_STACK_IN_USE As Short = 207
	Public Const ERROR_RING2SEG_MUST_BE_MOVABLE As Short = 200
	Public Const ERROR_RPL_NOT_ALLOWED As Short = 4006
	Public Const ERROR_RXACT_COMMIT_FAILURE As Short = 1370
	Public Const ERROR_RXACT_INVALID_STATE As Short = 1369
	Public Const ERROR_SAME_DRIVE As Short = 143
	Public Const ERROR_SCREEN_ALREADY_LOCKED As Short = 1440
	Public Const ERROR_SECRET_TOO_LONG As Short = 1382
	Public Const ERROR_SECTOR_NOT_FOUND As Short = 27
	Public Const ERROR_SEEK As Short = 25
	Public Const ERROR_SEEK_ON_DEVICE As Short = 132
	Public Const ERROR_SEM_IS_SET As Short = 102
	Public Const ERROR_SEM_NOT_FOUND As Short = 187
	Public Const ERROR_SEM_OWNER_DIED As Short = 105
	Public Const ERROR_SEM_TIMEOUT As Short = 121
	Public Const ERROR_SEM_USER_LIMIT As Short = 106
	Public Const ERROR_SERIAL_NO_DEVICE As Short = 1118
	Public Const ERROR_SERVER_DISABLED As Short = 1341
	Public Const ERROR_SERVER_HAS_OPEN_HANDLES As Short = 1811
	Public Const ERROR_SERVER_NOT_DISABLED As Short = 1342
	Public Const ERROR_SERVICE_ALREADY_RUNNING As Short = 1056
	Public Const ERROR_SERVICE_CANNOT_ACCEPT_CTRL As Short = 1061
	Public Const ERROR_SERVICE_DATABASE_LOCKED As Short = 1055
	Public Const ERROR_SERVICE_DEPENDENCY_DELETED As Short = 1075
	Public Const ERROR_SERVICE_DEPENDENCY_FAIL As Short = 1068
	Public Const ERROR_SERVICE_DISABLED As Short = 1058
	Public Const ERROR_SERVICE_DOES_NOT_EXIST As Short = 1060
	Public Const ERROR_SERVICE_EXISTS As Short = 1073
	Public Const ERROR_SERVICE_LOGON_FAILED As Short = 1069
	Public Const ERROR_SERVICE_MARKED_FOR_DELETE As Short = 1072
	Public Const ERROR_SERVICE_NEVER_STARTED As Short = 1077
	Public Const ERROR_SERVICE_NO_THREAD As Short = 1054
	Public Const ERROR_SERVICE_NOT_ACTIVE As Short = 1062
	Public Const ERROR_SERVICE_REQUEST_TIMEOUT As Short = 1053
	Public Const ERROR_SERVICE_SPECIFIC_ERROR As Short = 1066
	Public Const ERROR_SERVICE_START_HANG As Short = 1070
	Public Const ERROR_SESSION_CREDENTIAL_CONFLICT As Short = 1219
	Public Const ERROR_SETCOUNT_ON_BAD_LB As Short = 1433
	''' <summary>
	''' Among the tape codes 1100 to 1104, G_GetWinErrMsg stores text for 1100, 1101 and 1102. It
	''' leaves 1103 (this one) and 1104 blank.
	''' </summary>
	Public Const ERROR_SETMARK_DETECTED As Short = 1103
	''' <summary>
	''' With the top bit set, this hex literal is a negative Integer: &amp;HC0000000 is -1073741824.
	''' It matches only when Err.LastDllError gives exactly that bit pattern.
	''' </summary>
	Public Const ERROR_SEVERITY_ERROR As Integer = &HC0000000
	''' <summary>
	''' &amp;H40000000 has the top bit clear, so it stays positive at 1073741824.
	''' </summary>
	Public Const ERROR_SEVERITY_INFORMATIONAL As Integer = &H40000000
	''' <summary>
	''' This has the same value, 0, as ERROR_SUCCESS and NO_ERROR. In the Select Case below, only
	''' the first of these in source order has its branch run.
	''' </summary>
	Public Const ERROR_SEVERITY_SUCCESS As Short = 0
	''' <summary>
	''' &amp;H80000000 is the smallest Integer, -2147483648.
	''' </summary>
	Public Const ERROR_SEVERITY_WARNING As Integer = &H80000000
	''' <summary>
	''' Short constants resume here after the four ERROR_SEVERITY_ values. Mixing Short and Integer
	''' constants makes no difference to matching, because both are compared with the Integer
	''' G_lngLastErr by value.
	''' </summary>
	Public Const ERROR_SHARING_BUFFER_EXCEEDED As Short = 36
	Public Const ERROR_SHARING_PAUSED As Short = 70
	Public Const ERROR_SHARING_VIOLATION As Short = 32
	Public Const ERROR_SHUTDOWN_IN_PROGRESS As Short = 1115
	Public Const ERROR_SIGNAL_PENDING As Short = 162
	Public Const ERROR_SIGNAL_REFUSED As Short = 156
	Public Const ERROR_SOME_NOT_MAPPED As Short = 1301
	Public Const ERROR_SPECIAL_ACCOUNT As Short = 1371
	Public Const ERROR_SPECIAL_GROUP As Short = 1372
	Public Const ERROR_SPECIAL_USER As Short = 1373
	Public Const ERROR_SPL_NO_ADDJOB As Short = 3004
	Public Const ERROR_SPL_NO_STARTDOC As Short = 3003
	Public Const ERROR_SPOOL_FILE_NOT_FOUND As Short = 3002
	Public Const ERROR_STACK_OVERFLOW As Short = 1001
	Public Const ERROR_STATIC_INIT As Short = 4002
	Public Const ERROR_SUBST_TO_JOIN As Short = 141
	Public Const ERROR_SUBST_TO_SUBST As Short = 139
	Public Const ERROR_SUCCESS As Short = 0
	Public Const ERROR_SWAPERROR As Short = 999
	Public Const ERROR_SYSTEM_TRACE As Short = 150
	Public Const ERROR_THREAD_1_INACTIVE As Short = 210
	Public Const ERROR_TLW_WITH_WSCHILD As Short = 1406
	Public Const ERROR_TOKEN_ALREADY_IN_USE As Short = 1375
	Public Const ERROR_TOO_MANY_CMDS As Short = 56
	Public Const ERROR_TOO_MANY_CONTEXT_IDS As Short = 1384
	Public Const ERROR_TOO_MANY_LUIDS_REQUESTED As Short = 1333
	Public Const ERROR_TOO_MANY_MODULES As Short = 214
	Public Const ERROR_TOO_MANY_MUXWAITERS As Short = 152
	Public Const ERROR_TOO_MANY_NAMES As Short = 68
	Public Const ERROR_TOO_MANY_OPEN_FILES As Short = 4
	Public Const ERROR_TOO_MANY_POSTS As Short = 298
	Public Const ERROR_TOO_MANY_SECRETS As Short = 1381
	Public Const ERROR_TOO_MANY_SEM_REQUESTS As Short = 103
	Public Const ERROR_TOO_MANY_SEMAPHORES As Short = 100
	Public Const ERROR_TOO_MANY_SESS As Short = 69
	Public Const ERROR_TOO_MANY_SIDS As Short = 1389
	Public Const ERROR_TOO_MANY_TCBS As Short = 155
	Public Const ERROR_TRANSFORM_NOT_SUPPORTED As Short = 2004
	Public Const ERROR_TRUST_FAILURE As Short = 1790
	Public Const ERROR_TRUSTED_DOMAIN_FAILURE As Short = 1788
	Public Const ERROR_TRUSTED_RELATIONSHIP_FAILURE As Short = 1789
	Public Const ERROR_UNABLE_TO_LOCK_MEDIA As Short = 1108
	Public Const ERROR_UNABLE_TO_UNLOAD_MEDIA As Short = 1109
	Public Const ERROR_UNEXP_NET_ERR As Short = 59
	Public Const ERROR_UNKNOWN_PORT As Short = 1796
	Public Const ERROR_UNKNOWN_PRINT_MONITOR As Short = 3000
	Public Const ERROR_UNKNOWN_PRINTER_DRIVER As Short = 1797
	Public Const ERROR_UNKNOWN_PRINTPROCESSOR As Short = 1798
	Public Const ERROR_UNKNOWN_REVISION As Short = 1305
	Public Const ERROR_UNRECOGNIZED_MEDIA As Short = 1785
	Public Const ERROR_UNRECOGNIZED_VOLUME As Short = 1005
	Public Const ERROR_USER_EXISTS As Short = 1316
	Public Const ERROR_VC_DISCONNECTED As Short = 240
	Public Const ERROR_WAIT_NO_CHILDREN As Short = 128
	Public Const ERROR_WINDOW_NOT_COMBOBOX As Short = 1423
	Public Const ERROR_WINDOW_NOT_DIALOG As Short = 1420
	Public Const ERROR_WINDOW_OF_OTHER_THREAD As Short = 1408
	Public Const ERROR_WINS_INTERNAL As Short = 4000
	Public Const ERROR_WRITE_FAULT As Short = 29
	Public Const ERROR_WRITE_PROTECT As Short = 19
	Public Const ERROR_WRONG_DISK As Short = 34
	''' <summary>
	''' ERROR_WRONG_PASSWORD (1323) and ERROR_INVALID_PASSWORD (86) both concern a rejected
	''' password. G_GetWinErrMsg gives text to 86 and to ERROR_ILL_FORMED_PASSWORD (1324), but
	''' leaves 1323, 1325 and 1330 empty.
	''' </summary>
	Public Const ERROR_WRONG_PASSWORD As Short = 1323
	''' <summary>
	''' The LZERROR_ values are negative, so they can only match a code whose top bit was set. For
	''' example, -1 is what arrives for the code &amp;HFFFFFFFF, and -8 for &amp;HFFFFFFF8.
	''' </summary>
	Public Const LZERROR_BADINHANDLE As Short = -1
	''' <summary>
	''' Widening a negative Short keeps its sign, so -2 compares equal to the Integer -2 (bit
	''' pattern &amp;HFFFFFFFE). It does not compare equal to 65534.
	''' </summary>
	Public Const LZERROR_BADOUTHANDLE As Short = -2
	Public Const LZERROR_BADVALUE As Short = -7
	Public Const LZERROR_GLOBLOCK As Short = -6
	Public Const LZERROR_PUBLICLOC As Short = -5
	Public Const LZERROR_READ As Short = -3
	Public Const LZERROR_UNKNOWNALG As Short = -8
	Public Const LZERROR_WRITE As Short = -4
	''' <summary>
	''' NO_ERROR, ERROR_SUCCESS and ERROR_SEVERITY_SUCCESS are three names for 0. Any of them gives
	''' the same result when compared directly with G_lngLastErr; the first-match rule matters only
	''' inside the Select Case.
	''' </summary>
	Public Const NO_ERROR As Short = 0
	''' <summary>
	''' The RPC_ constants start at 1700 and interleave with ERROR_ names in value. For example,
	''' RPC_X_BAD_STUB_DATA is 1783 and ERROR_INVALID_USER_BUFFER is 1784, and
	''' RPC_S_CALL_IN_PROGRESS (1791) sits next to ERROR_TRUST_FAILURE (1790), so the prefix does
	''' not mark a numeric range.
	''' </summary>
	Public Const RPC_S_ADDRESS_ERROR As Short = 1768
	Public Const RPC_S_ALREADY_LISTENING As Short = 1713
	Public Const RPC_S_ALREADY_REGISTERED As Short = 1711
	Public Const RPC_S_BINDING_HAS_NO_AUTH As Short = 1746
	Public Const RPC_S_CALL_FAILED As Short = 1726
	Public Const RPC_S_CALL_FAILED_DNE As Short = 1727
	Public Const RPC_S_CALL_IN_PROGRESS As Short = 1791
	Public Const RPC_S_CANNOT_SUPPORT As Short = 1764
	Public Const RPC_S_CANT_CREATE_ENDPOINT As Short = 1720
	Public Const RPC_S_ENTRY_ALREADY_EXISTS As Short = 1760
	Public Const RPC_S_ENTRY_NOT_FOUND As Short = 1761
	Public Const RPC_S_FP_DIV_ZERO As Short = 1769
	Public Const RPC_S_FP_OVERFLOW As Short = 1771
	Public Const RPC_S_FP_UNDERFLOW As Short = 1770
	Public Const RPC_S_GROUP_MEMBER_NOT_FOUND As Short = 1898
	Public Const RPC_S_INCOMPLETE_NAME As Short = 1755
	Public Const RPC_S_INTERFACE_NOT_FOUND As Short = 1759
	Public Const RPC_S_INTERNAL_ERROR As Short = 1766
	Public Const RPC_S_INVALID_AUTH_IDENTITY As Short = 1749
	Public Const RPC_S_INVALID_BINDING As Short = 1702
	Public Const RPC_S_INVALID_BOUND As Short = 1734
	Public Const RPC_S_INVALID_ENDPOINT_FORMAT As Short = 1706
	Public Const RPC_S_INVALID_NAF_ID As Short = 1763
	Public Const RPC_S_INVALID_NAME_SYNTAX As Short = 1736
	Public Const RPC_S_INVALID_NET_ADDR As Short = 1707
	Public Const RPC_S_INVALID_NETWORK_OPTIONS As Short = 1724
	''' <summary>
	''' RPC_S_INVALID_OBJECT (1900) lies between EPT_S_CANT_CREATE (1899) and ERROR_INVALID_TIME
	''' (1901). Three prefixes meet within three consecutive numbers, which is worth knowing when
	''' reading a code from a log.
	''' </summary>
	Public Const RPC_S_INVALID_OBJECT As Short = 1900
	Public Const RPC_S_INVALID_RPC_PROTSEQ As Short = 1704
	Public Const RPC_S_INVALID_STRING_BINDING As Short = 1700
	Public Const RPC_S_INVALID_TAG As Short = 1733
	Public Const RPC_S_INVALID_TIMEOUT As Short = 1709
	Public Const RPC_S_INVALID_VERS_OPTION As Short = 1756
	Public Const RPC_S_MAX_CALLS_TOO_SMALL As Short = 1742
	Public Const RPC_S_NAME_SERVICE_UNAVAILABLE As Short = 1762
	Public Const RPC_S_NO_BINDINGS As Short = 1718
	Public Const RPC_S_NO_CALL_ACTIVE As Short = 1725
	Public Const RPC_S_NO_CONTEXT_AVAILABLE As Short = 1765
	Public Const RPC_S_NO_ENDPOINT_FOUND As Short = 1708
	Public Const RPC_S_NO_ENTRY_NAME As Short = 1735
	Public Const RPC_S_NO_MORE_BINDINGS As Short = 1806
	Public Const RPC_S_NO_MORE_MEMBERS As Short = 1757
	Public Const RPC_S_NO_PROTSEQS As Short = 1719
	Public Const RPC_S_NO_PROTSEQS_REGISTERED As Short = 1714
	Public Const RPC_S_NOT_ALL_OBJS_UNEXPORTED As Short = 1758
	Public Const RPC_S_NOT_LISTENING As Short = 1715
	Public Const RPC_S_NOTHING_TO_EXPORT As Short = 1754
	Public Const RPC_S_OBJECT_NOT_FOUND As Short = 1710
	Public Const RPC_S_OUT_OF_RESOURCES As Short = 1721
	Public Const RPC_S_PROCNUM_OUT_OF_RANGE As Short = 1745
	Public Const RPC_S_PROTOCOL_ERROR As Short = 1728
	Public Const RPC_S_PROTSEQ_NOT_FOUND As Short = 1744
	Public Const RPC_S_PROTSEQ_NOT_SUPPORTED As Short = 1703
	Public Const RPC_S_SERVER_TOO_BUSY As Short = 1723
	Public Const RPC_S_SERVER_UNAVAILABLE As Short = 1722
	Public Const RPC_S_STRING_TOO_LONG As Short = 1743
	Public Const RPC_S_TYPE_ALREADY_REGISTERED As Short = 1712
	Public Const RPC_S_UNKNOWN_AUTHN_LEVEL As Short = 1748
	Public Const RPC_S_UNKNOWN_AUTHN_SERVICE As Short = 1747
	Public Const RPC_S_UNKNOWN_AUTHN_TYPE As Short = 1741
	Public Const RPC_S_UNKNOWN_AUTHZ_SERVICE As Short = 1750
	Public Const RPC_S_UNKNOWN_IF As Short = 1717
	Public Const RPC_S_UNKNOWN_MGR_TYPE As Short = 1716
	Public Const RPC_S_UNSUPPORTED_NAME_SYNTAX As Short = 1737
	Public Const RPC_S_UNSUPPORTED_TRANS_SYN As Short = 1730
	Public Const RPC_S_UNSUPPORTED_TYPE As Short = 1732
	Public Const RPC_S_UUID_NO_ADDRESS As Short = 1739
	Public Const RPC_S_WRONG_KIND_OF_BINDING As Short = 1701
	Public Const RPC_S_ZERO_DIVIDE As Short = 1767
	Public Const RPC_X_BAD_STUB_DATA As Short = 1783
	Public Const RPC_X_BYTE_COUNT_TOO_SMALL As Short = 1782
	Public Const RPC_X_ENUM_VALUE_OUT_OF_RANGE As Short = 1781
	Public Const RPC_X_NO_MORE_ENTRIES As Short = 1772
	Public Const RPC_X_NULL_REF_POINTER As Short = 1780
	Public Const RPC_X_SS_CANNOT_GET_CALL_HANDLE As Short = 1779
	Public Const RPC_X_SS_CHAR_TRANS_OPEN_FAIL As Short = 1773
	Public Const RPC_X_SS_CHAR_TRANS_SHORT_FILE As Short = 1774
	Public Const RPC_X_SS_CONTEXT_DAMAGED As Short = 1777
	Public Const RPC_X_SS_HANDLES_MISMATCH As Short = 1778
	''' <summary>
	''' A code added here changes nothing in G_strLastErrMsg until a matching Case is also added to
	''' the Select Case below. Until then it falls to Case Else.
	''' </summary>
	Public Const RPC_X_SS_IN_NULL_CONTEXT As Short = 1775
	
	''' <summary>
	''' Reads the calling thread's last Windows error into G_lngLastErr and sets G_strLastErrMsg to
	''' the Japanese text for it. Call it directly after the API call that reported failure, on the
	''' same thread, with no other API call in between, because any other call can replace the
	''' thread's last error value. It returns nothing and raises no error for any code; the results
	''' are only in the two shared variables.
	''' </summary>
	Public Sub G_GetWinErrMsg()
		' Retrieve the last DLL error number, as the runtime kept it after the failed call
		G_lngLastErr = Err.LastDllError
		' Map to a message string
		' ** This routine is not localized **
		Select Case G_lngLastErr
			' Select Case runs only the first Case whose value equals G_lngLastErr, and the cases
			' follow the alphabetical order of the constant names, not numeric order. When two
			' names share a value, the one earlier in this list wins. Codes listed here with an
			' empty string end up the same way as codes not listed at all.
			Case EPT_S_CANT_CREATE
				' Each message is a fixed literal with no number or parameter inserted into it. A
				' user-facing line that should show 1899 (&H76B) has to combine G_strLastErrMsg
				' with G_lngLastErr itself.
				G_strLastErrMsg = "終点マッパー データベースを作成できませんでした。"
			Case EPT_S_CANT_PERFORM_OP
				G_strLastErrMsg = "操作を実行できません。"
			Case EPT_S_INVALID_ENTRY
				G_strLastErrMsg = "エントリが無効です。"
			Case EPT_S_NOT_REGISTERED
				G_strLastErrMsg = "終点マッパーから利用可能な終点はこれ以上ありません。"
			Case ERROR_ACCESS_DENIED
				' A last error of 5 ends here, and the text reads "Access was denied."
				' ERROR_NETWORK_ACCESS_DENIED (65) and ERROR_EA_ACCESS_DENIED (994) have their own
				' branches. Since 65 gets an empty message, a network denial can be recognised
				' only by its number.
				G_strLastErrMsg = "アクセスは拒否されました。"
			Case ERROR_ACCOUNT_DISABLED
				' Codes 1331 and ERROR_ACCOUNT_EXPIRED (1793) get texts, while the neighbouring
				' ERROR_PASSWORD_EXPIRED (1330) gets an empty message. A logon screen that shows
				' only G_strLastErrMsg would show nothing for an expired password.
				G_strLastErrMsg = "参照されたアカウントは現在無効にされており､ ログオンできません。"
			Case ERROR_ACCOUNT_EXPIRED
				G_strLastErrMsg = "ユーザーのアカウントの期限が満了しています。"
			Case ERROR_ACCOUNT_RESTRICTION
				G_strLastErrMsg = "一部のユーザー アカウントの制限 (1日の時間制限など) により正常な認証が妨げられています。"
			Case ERROR_ADAP_HDW_ERR
				G_strLastErrMsg = "ネットワーク アダプタのハードウェア エラーが発生しました。"
			Case ERROR_ALIAS_EXISTS
				G_strLastErrMsg = "指定されたエイリアスはすでに存在しています。"
			Case ERROR_ALLOTTED_SPACE_EXCEEDED
				G_strLastErrMsg = "確保しているメモリ割当て領域をこえるアクセスを必要としました。"
			Case ERROR_ALREADY_ASSIGNED
				G_strLastErrMsg = "ローカル デバイス名はすでに使われています。"
			' Some Windows functions leave 183 as the last error even when they succeed, so this
			' message only means something when the API's own return value reported failure.
			Case ERROR_ALREADY_EXISTS
				G_strLastErrMsg = "すでに存在しているファイルを作成しようとしました。"
			Case ERROR_ALREADY_RUNNING_LKG
				G_strLastErrMsg = "システムは現在､ 最終正常起動構成で実行されています。"
			Case ERROR_ALREADY_WAITING
				' An empty string here gives the same result as Case Else. Callers who need to
				' know which error occurred have to show or log G_lngLastErr as well.
				G_strLastErrMsg = ""
			Case ERROR_ARENA_TRASHED
				' Code 7 lands here with text. Its neighbours differ: 8 (ERROR_NOT_ENOUGH_MEMORY)
				' gets an empty message and 9 (ERROR_INVALID_BLOCK) gets text.
				G_strLastErrMsg = "格納域制御ブロックは破棄されました。"
			Case ERROR_ARITHMETIC_OVERFLOW
				G_strLastErrMsg = "算術結果が32ビットを超えました。"
			Case ERROR_ATOMIC_LOCKS_NOT_SUPPORTED
				G_strLastErrMsg = "ファイル システムは､ ロック タイプのアトミック変換をサポートしていません。"
			Case ERROR_AUTODATASEG_EXCEEDS_64k
				' The same text is used for several different codes
				' (ERROR_DYNLINK_FROM_INVALID_RING and others below), so the message alone cannot
				' identify the code.
				G_strLastErrMsg = "オペレーティング システムはこのアプリケーション プログラムを実行できません。"
			Case ERROR_BAD_ARGUMENTS
				G_strLastErrMsg = "引数文字列が正しくありません。"
			Case ERROR_BAD_COMMAND
				G_strLastErrMsg = "デバイスがコマンドを認識できません。"
			Case ERROR_BAD_DESCRIPTOR_FORMAT
				' This text ends in a closing parenthesis with no closing 。, as the ERROR_CRC text
				' does. Code that appends more text should not assume the message ends a sentence.
				G_strLastErrMsg = "セキュリティ記述子が必須の形式ではありません (絶対形式または自己相対形式)"
			Case ERROR_BAD_DEV_TYPE
				G_strLastErrMsg = "ネットワーク リソースの種類が正しくありません。"
			Case ERROR_BAD_DEVICE
				G_strLastErrMsg = "指定されたデバイス名が無効です。"
			Case ERROR_BAD_DRIVER
				' 2001 stores an empty string, while ERROR_BAD_DRIVER_LEVEL (119) stores text.
				' Renaming or reordering these two cases would not change either result, since
				' each is matched by its own value.
				G_strLastErrMsg = ""
			Case ERROR_BAD_DRIVER_LEVEL
				G_strLastErrMsg = "システムは要求されたコマンドをサポートしていません。"
			Case ERROR_BAD_ENVIRONMENT
				G_strLastErrMsg = "環境が正しくありません。"
			Case ERROR_BAD_EXE_FORMAT
				' 193 (ERROR_BAD_EXE_FORMAT) and 11 (ERROR_BAD_FORMAT) each store their own text
				' about a program image that cannot be loaded. A caller that checks for this case
				' by number needs to accept both.
				G_strLastErrMsg = "有効なWindowsベースのアプリケーションではありません。"
			Case ERROR_BAD_FORMAT
				G_strLastErrMsg = "不正な形式を持つプログラムをロードしようとしました。"
			Case ERROR_BAD_IMPERSONATION_LEVEL
				G_strLastErrMsg = "指定された偽装レベルが無効です。"
			Case ERROR_BAD_INHERITANCE_ACL
				G_strLastErrMsg = ""
			Case ERROR_BAD_LENGTH
				G_strLastErrMsg = "プログラムがコマンドを発行しましたが､ そのコマンドの長さが正しくありません。"
			Case ERROR_BAD_LOGON_SESSION_STATE
				G_strLastErrMsg = "ログオン セッションは､ 要求された操作と整合性のある状態ではありません。"
			Case ERROR_BAD_NET_NAME
				' The code 67 gets "network name not found" and 53 gets "network path not found".
				' These are different strings for related failures, and both are chosen by exact
				' value only.
				G_strLastErrMsg = "ネットワーク名が見つかりません。"
			Case ERROR_BAD_NET_RESP
				G_strLastErrMsg = "指定されたサーバーは､ 要求された操作を実行できません。"
			Case ERROR_BAD_NETPATH
				G_strLastErrMsg = "ネットワーク パスが見つかりませんでした。"
			Case ERROR_BAD_PATHNAME
				G_strLastErrMsg = "指定されたパス名が無効です。"
			Case ERROR_BAD_PIPE
				G_strLastErrMsg = "パイプの状態が無効です。"
			Case ERROR_BAD_PROFILE
				G_strLastErrMsg = "ネットワーク接続プロファイルが壊れています。"
			Case ERROR_BAD_PROVIDER
				G_strLastErrMsg = "指定されたネットワーク プロバイダ名が無効です。"
			Case ERROR_BAD_REM_ADAP
				G_strLastErrMsg = "リモート アダプタは互換性がありません。"
			Case ERROR_BAD_THREADID_ADDR
				G_strLastErrMsg = "スレッドIDのアドレスが正しくありません。"
			Case ERROR_BAD_TOKEN_TYPE
				G_strLastErrMsg = "トークン オブジェクトの種類が不適切です。"
			Case ERROR_BAD_UNIT
				G_strLastErrMsg = "システムは､ 指定されたデバイスを見つけることができません。"
			Case ERROR_BAD_USERNAME
				G_strLastErrMsg = "指定されたユーザー名が無効です。"
			Case ERROR_BAD_VALIDATION_CLASS
				G_strLastErrMsg = "要求された有効化情報クラスが無効です。"
			Case ERROR_BADDB
				G_strLastErrMsg = "構成レジストリ データベースが壊れています。"
			Case ERROR_BADKEY
				G_strLastErrMsg = "構成レジストリ キーが無効です。"
			Case ERROR_BEGINNING_OF_MEDIA
				G_strLastErrMsg = "テープの先頭またはパーティションの先頭に達しました。"
			Case ERROR_BOOT_ALREADY_ACCEPTED
				G_strLastErrMsg = "最終正常起動の制御構成として使用するために､ すでに現在のブートが受諾されました。"
			Case ERROR_BROKEN_PIPE
				G_strLastErrMsg = "パイプは終了しました。"
			Case ERROR_BUFFER_OVERFLOW
				' The stored text reads "The file name is too long." A caller that shows
				' G_strLastErrMsg for code 111 will display wording about a file name, whatever
				' the failing call was doing.
				G_strLastErrMsg = "ファイル名が長すぎます。"
			Case ERROR_BUS_RESET
				G_strLastErrMsg = "I/Oバスがリセットされました。"
			Case ERROR_BUSY
				G_strLastErrMsg = "要求されたリソースは使用中です。"
			Case ERROR_BUSY_DRIVE
				G_strLastErrMsg = "この時点では､ システムはJOINやSUBSTを実行できません。"
			Case ERROR_CALL_NOT_IMPLEMENTED
				' The text keeps a space before the half-width comma ､. Texts such as
				' ERROR_INTERNAL_ERROR's use the full-width 、 instead, so a search over these
				' literals has to match both characters.
				G_strLastErrMsg = "入力されたAPI は､ Windows/NTモードでのみ動作します。"
			Case ERROR_CAN_NOT_COMPLETE
				G_strLastErrMsg = "何らかの理由により関数の動作を完了できません。"
			Case ERROR_CAN_NOT_DEL_LOCAL_WINS
				G_strLastErrMsg = ""
			Case ERROR_CANCEL_VIOLATION
				G_strLastErrMsg = "要求されたロックは､ 供給された取り消し領域に対して未処理状態ではありませんでした。"
			Case ERROR_CANNOT_COPY
				G_strLastErrMsg = "Copy APIが使えません。"
			Case ERROR_CANNOT_FIND_WND_CLASS
				G_strLastErrMsg = "ウィンドウ クラスが見つかりません。"
			Case ERROR_CANNOT_IMPERSONATE
				G_strLastErrMsg = "名前付きパイプを介した偽装の試みは､ まだ読み取りが済んでいなかったことを示します。"
			Case ERROR_CANNOT_MAKE
				G_strLastErrMsg = "ディレクトリまたはファイルを作成できません。"
			Case ERROR_CANNOT_OPEN_PROFILE
				G_strLastErrMsg = "ネットワーク接続プロファイルをオープンできません。"
			Case ERROR_CANT_ACCESS_DOMAIN_INFO
				G_strLastErrMsg = "ドメイン コントローラに接続できないか､ ドメイン内のオブジェクトが保護されています。"
			Case ERROR_CANT_DISABLE_MANDATORY
				G_strLastErrMsg = "必須グループは無効にできません。"
			Case ERROR_CANT_OPEN_ANONYMOUS
				G_strLastErrMsg = "名前なしレベルのトークンをオープンしようとしました。"
			Case ERROR_CANTOPEN
				G_strLastErrMsg = "構成レジストリ キーをオープンできません。"
			Case ERROR_CANTREAD
				G_strLastErrMsg = "構成レジストリ キーを読み取ることができません。"
			Case ERROR_CANTWRITE
				G_strLastErrMsg = "構成レジストリ キーに書き込むことができません。"
			Case ERROR_CHILD_MUST_BE_VOLATILE
				G_strLastErrMsg = "揮発性親キーの下に安定なサブキーを作成しようとしました。"
			Case ERROR_CHILD_NOT_COMPLETE
				G_strLastErrMsg = "アプリケーションはWindowsモードでは実行できません。"
			Case ERROR_CHILD_WINDOW_MENU
				G_strLastErrMsg = "子ウィンドウにメニューがありません。"
			Case ERROR_CIRCULAR_DEPENDENCY
				G_strLastErrMsg = "循環サービス依存が指定されました。"
			Case ERROR_CLASS_ALREADY_EXISTS
				G_strLastErrMsg = "クラスはすでに存在しています。"
			Case ERROR_CLASS_DOES_NOT_EXIST
				G_strLastErrMsg = "クラスが存在しません。"
			Case ERROR_CLASS_HAS_WINDOWS
				G_strLastErrMsg = "クラスは､ オープンされているウィンドウをまだ持っています。"
			Case ERROR_CLIPBOARD_NOT_OPEN
				G_strLastErrMsg = "スレッドはクリップボードをオープンしていません。"
			Case ERROR_CLIPPING_NOT_SUPPORTED
				G_strLastErrMsg = ""
			Case ERROR_CONNECTION_UNAVAIL
				G_strLastErrMsg = "このデバイスへの接続は以前から記憶されている接続ですが､ 現在は接続されていません。"
			Case ERROR_CONTROL_ID_NOT_FOUND
				G_strLastErrMsg = "コントロールIDが見つかりません。"
			Case ERROR_COUNTER_TIMEOUT
				G_strLastErrMsg = "シリアルI/Oのタイムアウトです。"
			Case ERROR_CRC
				G_strLastErrMsg = "データ エラーです (周期的な冗長性チェック)"
			Case ERROR_CURRENT_DIRECTORY
				G_strLastErrMsg = "ディレクトリを削除できません。"
			Case ERROR_DATABASE_DOES_NOT_EXIST
				G_strLastErrMsg = "指定されたデータベースは存在しません。"
			Case ERROR_DC_NOT_FOUND
				G_strLastErrMsg = "無効なデバイス コンテキストを解放しようとしました。"
			Case ERROR_DEPENDENT_SERVICES_RUNNING
				G_strLastErrMsg = "実行中のほかのサービスが依存しているサービスに対して､ 停止制御が送られました。"
			Case ERROR_DESTROY_OBJECT_OF_OTHER_THREAD
				G_strLastErrMsg = "ほかのスレッドが作成したオブジェクトは破棄できません。"
			Case ERROR_DEV_NOT_EXIST
				G_strLastErrMsg = "指定されたネットワーク リソースは利用できなくなりました。"
			Case ERROR_DEVICE_ALREADY_REMEMBERED
				G_strLastErrMsg = "以前に記憶されていたデバイスを再び記憶しようとしました。"
			Case ERROR_DEVICE_IN_USE
				G_strLastErrMsg = "アクティブ プロセスがデバイスを使用しているため､ 接続を解除できません。"
			Case ERROR_DEVICE_NOT_PARTITIONED
				G_strLastErrMsg = "テープのロード中にパーティション情報が見つかりませんでした。"
			Case ERROR_DIR_NOT_EMPTY
				G_strLastErrMsg = "ディレクトリが空ではありません。"
			Case ERROR_DIR_NOT_ROOT
				G_strLastErrMsg = "ディレクトリはサブディレクトリでもルート ディレクトリでもありません。"
			Case ERROR_DIRECT_ACCESS_HANDLE
				G_strLastErrMsg = "未処理データ ディスクI/O以外の操作において､ オープンされているディスク パーティションを識別するハンドルを使おうとしています。"
			Case ERROR_DIRECTORY
				G_strLastErrMsg = "ディレクトリ名が無効です。"
			Case ERROR_DISCARDED
				G_strLastErrMsg = "セグメントはすでに廃棄されており､ ロックできません。"
			Case ERROR_DISK_CHANGE
				G_strLastErrMsg = "代替ディスクが挿入されていなかったため､ プログラムが停止しました。"
			Case ERROR_DISK_CORRUPT
				G_strLastErrMsg = "ディスク装置が壊れていて読み取ることができません。"
			Case ERROR_DISK_FULL
				' 112 stores "There is not enough space on the disk." while 39 stores "The disk is
				' full." Detecting a full disk from the message would need both strings; comparing
				' G_lngLastErr with 112 and 39 is simpler.
				G_strLastErrMsg = "ディスク上に十分な容量がありません。"
			Case ERROR_DISK_OPERATION_FAILED
				G_strLastErrMsg = "ハード ディスクへのアクセス中にディスク操作に失敗し､ 再試行も失敗しました。"
			Case ERROR_DISK_RECALIBRATE_FAILED
				G_strLastErrMsg = "ハード ディスクへのアクセス中に再キャリブレート操作に失敗し､ 再試行も失敗しました。"
			Case ERROR_DISK_RESET_FAILED
				G_strLastErrMsg = "ハード ディスクへのアクセス中にディスク コントローラのリセットが必要になりましたが､ それにも失敗しました。"
			Case ERROR_DLL_INIT_FAILED
				G_strLastErrMsg = "DLL初期化ルーチンが失敗しました。"
			Case ERROR_DOMAIN_EXISTS
				G_strLastErrMsg = "指定されたドメインはすでに存在しています。"
			Case ERROR_DOMAIN_LIMIT_EXCEEDED
				G_strLastErrMsg = "このリリースに対するサーバー当たりのドメイン数の制限を超えようとしました。"
			Case ERROR_DOMAIN_TRUST_INCONSISTENT
				G_strLastErrMsg = "ドメインの名前やセキュリティID (SID) が､ そのドメインに対する信頼情報と整合性がありません。"
			Case ERROR_DRIVE_LOCKED
				G_strLastErrMsg = "ディスクは使用中か､ またはほかのプロセスがロックしています。"
			Case ERROR_DUP_DOMAINNAME
				G_strLastErrMsg = "ワークグループやドメインの名前がネットワーク上のほかのコンピュータによってすでに使われています。"
			Case ERROR_DUP_NAME
				G_strLastErrMsg = "ネットワーク上に重複する名前が存在します。"
			Case ERROR_DUPLICATE_SERVICE_NAME
				G_strLastErrMsg = "名前は､ サービス名またはサービス表示名として使われています。"
			Case ERROR_DYNLINK_FROM_INVALID_RING
				G_strLastErrMsg = "オペレーティング システムはこのアプリケーション プログラムを実行できません。"
			Case ERROR_EA_ACCESS_DENIED
				G_strLastErrMsg = "EAへのアクセスが拒否されました。"
			Case ERROR_EA_FILE_CORRUPT
				G_strLastErrMsg = "マウントされているファイル システム上のEAファイルが壊れています。"
			Case ERROR_EA_LIST_INCONSISTENT
				G_strLastErrMsg = "EAが一貫していません。"
			Case ERROR_EA_TABLE_FULL
				G_strLastErrMsg = "マウントされているファイル システム上にあるEAファイル中のEAテーブルがいっぱいです。"
			Case ERROR_EAS_DIDNT_FIT
				G_strLastErrMsg = "EAがバッファに収まりませんでした。"
			Case ERROR_EAS_NOT_SUPPORTED
				G_strLastErrMsg = "マウントされているファイル システムが拡張属性をサポートしていません。"
			Case ERROR_END_OF_MEDIA
				G_strLastErrMsg = "操作中にテープの終端に達しました。"
			Case ERROR_ENVVAR_NOT_FOUND
				G_strLastErrMsg = "システムは入力された環境オプションを見つけることができませんでした。"
			Case ERROR_EOM_OVERFLOW
				G_strLastErrMsg = "テープの物理的な終端に達しました。"
			Case ERROR_EVENTLOG_CANT_START
				G_strLastErrMsg = "イベント ログ ファイルをオープンできかったため､ イベント ログ サービスは開始されませんでした。"
			Case ERROR_EVENTLOG_FILE_CHANGED
				G_strLastErrMsg = "イベント ログ ファイルが読み出し操作中に変更されました。"
			Case ERROR_EVENTLOG_FILE_CORRUPT
				G_strLastErrMsg = "イベント ログ用ログファイルの1つが壊れています。"
			Case ERROR_EXCEPTION_IN_SERVICE
				G_strLastErrMsg = "制御要求の処理中に､ サービス内で例外が発生しました。"
			Case ERROR_EXCL_SEM_ALREADY_OWNED
				G_strLastErrMsg = "ほかのプロセスが専用のセマフォを所有しています。"
			Case ERROR_EXE_MARKED_INVALID
				' The word 引数 is part of the stored text. Nothing is substituted into these
				' messages, so it is shown exactly as written.
				G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_EXTENDED_ERROR
				G_strLastErrMsg = "拡張エラーが発生しました。"
			Case ERROR_FAIL_I24
				G_strLastErrMsg = "INT 24におけるエラーです。"
			Case ERROR_FAILED_SERVICE_CONTROLLER_CONNECT
				G_strLastErrMsg = "サービス プロセスはサービス コントローラに接続できませんでした。"
			Case ERROR_FILE_CORRUPT
				G_strLastErrMsg = "ファイルまたはディレクトリが壊れており､ 読み取ることができません。"
			Case ERROR_FILE_EXISTS
				G_strLastErrMsg = "ファイルは存在します。"
			Case ERROR_FILE_INVALID
				G_strLastErrMsg = "ファイルのボリュームが外部的に交換されており､ オープンされているファイルは有効でなくなりました。"
			Case ERROR_FILE_NOT_FOUND
				' A last error of 2 lands here with text saying the system cannot find the
				' specified file. The next code, 3, gets an empty message in its branch further
				' down.
				G_strLastErrMsg = "システムは指定されたファイルを見つけることができません。"
			Case ERROR_FILEMARK_DETECTED
				G_strLastErrMsg = "テープ アクセスはファイルマークに達しました。"
			Case ERROR_FILENAME_EXCED_RANGE
				G_strLastErrMsg = "ファイル名または拡張子が長すぎます。"
			Case ERROR_FLOPPY_BAD_REGISTERS
				G_strLastErrMsg = "フロッピー ディスク コントローラは整合性のない結果をレジスタに返しました。"
			Case ERROR_FLOPPY_ID_MARK_NOT_FOUND
				G_strLastErrMsg = "フロッピー ディスク上にIDアドレス マークが見つかりませんでした。"
			Case ERROR_FLOPPY_UNKNOWN_ERROR
				G_strLastErrMsg = "フロッピー ディスク コントローラは､ フロッピー ディスク ドライバが認識しないエラーを報告しました。"
			Case ERROR_FLOPPY_WRONG_CYLINDER
				G_strLastErrMsg = "フロッピー ディスクのセクタIDフィールドと､ フロッピー ディスク コントローラ トラック アドレスが違います。"
			Case ERROR_FULL_BACKUP
				G_strLastErrMsg = ""
			Case ERROR_FULLSCREEN_MODE
				G_strLastErrMsg = "要求された操作はフルスクリーン モードで実行できません。"
			Case ERROR_GEN_FAILURE
				G_strLastErrMsg = "システムにアタッチしているデバイスが機能していません。"
			Case ERROR_GENERIC_NOT_MAPPED
				G_strLastErrMsg = "一般アクセスが､ すでに一般以外のアクセスにマップされているはずのアクセス マスクに含まれていることを示します。"
			Case ERROR_GROUP_EXISTS
				G_strLastErrMsg = "指定されたグループはすでに存在しています。"
			Case ERROR_HANDLE_DISK_FULL
				G_strLastErrMsg = "ディスクがいっぱいです。"
			Case ERROR_HANDLE_EOF
				' Code 38 stores a short end-of-file text. Whether 38 counts as a failure is up to
				' the caller, because this routine stores a message the same way for every code it
				' lists.
				G_strLastErrMsg = "EOFに達しました。"
			Case ERROR_HOOK_NEEDS_HMOD
				G_strLastErrMsg = "モジュール ハンドルを持たない非ローカル フックは設定できません。"
			Case ERROR_HOOK_NOT_INSTALLED
				G_strLastErrMsg = "フックがインストールされていません。"
			Case ERROR_HOTKEY_ALREADY_REGISTERED
				G_strLastErrMsg = "ホット キーはすでに登録されています。"
			Case ERROR_HOTKEY_NOT_REGISTERED
				G_strLastErrMsg = "ホット キーは登録されていません。"
			Case ERROR_HWNDS_HAVE_DIFF_PARENT
				G_strLastErrMsg = "すべてのDeferWindowPosのHWNDは同じ親ウィンドウを持っていなければなりません。"
			Case ERROR_ILL_FORMED_PASSWORD
				G_strLastErrMsg = "パスワード更新時に､ 新規パスワードは許されない値が含まれています。"
			Case ERROR_INC_BACKUP
				G_strLastErrMsg = ""
			Case ERROR_INFLOOP_IN_RELOC_CHAIN
				' 202 gets exactly the same literal as ERROR_EXE_MARKED_INVALID (192), and so do
				' 182, 188, 189, 190, 194, 195 and 198 further down. These nine codes cannot be
				' told apart by G_strLastErrMsg.
				G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INSUFFICIENT_BUFFER
				' Code 122 lands here, and the text says the data area passed to a system call is
				' too small. A caller that retries with a larger buffer should decide on
				' G_lngLastErr = ERROR_INSUFFICIENT_BUFFER rather than on this text.
				G_strLastErrMsg = "システム コールに渡されたデータ領域が小さすぎます。"
			Case ERROR_INTERNAL_DB_CORRUPTION
				G_strLastErrMsg = "致命的なメディアの失敗またはディスク上のデータ構造の破壊によるエラー発生しました。"
			Case ERROR_INTERNAL_DB_ERROR
				G_strLastErrMsg = "ローカル セキュリティ認可 (LSA) データベースの内部に､ 一貫していない部分が含まれています。"
			Case ERROR_INTERNAL_ERROR
				' This text joins its two clauses with a full-width 、, as the ERROR_LOCK_VIOLATION
				' text does. Texts such as ERROR_ACCOUNT_DISABLED's use the half-width ､ followed
				' by a space.
				G_strLastErrMsg = "SAMサーバーがそのデータベース内部で一貫性エラーに遭遇した、これ以降SAMの操作はできません。"
			Case ERROR_INVALID_ACCEL_HANDLE
				G_strLastErrMsg = "アクセラレータ テーブル ハンドルが無効です。"
			Case ERROR_INVALID_ACCESS
				G_strLastErrMsg = "アクセス コードが無効です。"
			Case ERROR_INVALID_ACCOUNT_NAME
				G_strLastErrMsg = "提供された名前は適切な形式のアカウント名ではありません。"
			Case ERROR_INVALID_ACL
				' Texts like this one end in を示します, "indicates that", and so describe the
				' condition rather than address the user. ERROR_INVALID_SECURITY_DESCR and
				' ERROR_INVALID_SID are worded the same way.
				G_strLastErrMsg = "ACL構造体が有効ではないことを示します。"
			Case ERROR_INVALID_ADDRESS
				G_strLastErrMsg = "無効なアドレスにアクセスしようとしました。"
			Case ERROR_INVALID_AT_INTERRUPT_TIME
				G_strLastErrMsg = "割り込み時に排他的セマフォを要求することはできません。"
			Case ERROR_INVALID_BLOCK
				G_strLastErrMsg = "記憶域コントロール ブロックのアドレスが無効です。"
			Case ERROR_INVALID_BLOCK_LENGTH
				G_strLastErrMsg = "複数ボリュームのパーティションの新しいテープにアクセスするときに､ 現在のブロック サイズが正しくありません。"
			Case ERROR_INVALID_CATEGORY
				G_strLastErrMsg = "アプリケーション プログラムによるIOCTLコールが正しくありません。"
			Case ERROR_INVALID_COMBOBOX_MESSAGE
				' This literal holds two sentences. If G_strLastErrMsg is shown in a single-line
				' field, the second sentence may be cut off.
				G_strLastErrMsg = "無効なメッセージです。コンボ ボックスがエディット コントロールを持っていません。"
			Case ERROR_INVALID_COMPUTERNAME
				G_strLastErrMsg = "指定されたコンピュータ名の形式が無効です。"
			Case ERROR_INVALID_CURSOR_HANDLE
				G_strLastErrMsg = "マウス カーソルのハンドルが無効です。"
			Case ERROR_INVALID_DATA
				G_strLastErrMsg = "データが無効です。"
			Case ERROR_INVALID_DATATYPE
				G_strLastErrMsg = "指定されたデータ型が無効です。"
			Case ERROR_INVALID_DOMAIN_ROLE
				G_strLastErrMsg = "ドメインを現在の役割のままにしながら要求された操作を完了することができないことを示します。"
			Case ERROR_INVALID_DOMAIN_STATE
				G_strLastErrMsg = "ドメインが不正な状態にあり望ましい操作を実行できないことを示します。"
			Case ERROR_INVALID_DOMAINNAME
				G_strLastErrMsg = "指定されたドメイン名の形式が無効です。"
			Case ERROR_INVALID_DRIVE
				G_strLastErrMsg = "システムは指定されたドライブを見つけることができません。"
			Case ERROR_INVALID_DWP_HANDLE
				G_strLastErrMsg = "ウィンドウ位置構造体のハンドルが無効です。"
			Case ERROR_INVALID_EA_HANDLE
				G_strLastErrMsg = "指定されたEAハンドルが無効です。"
			Case ERROR_INVALID_EA_NAME
				G_strLastErrMsg = "指定されたEA名が無効です。"
			Case ERROR_INVALID_EDIT_HEIGHT
				' The text states a fixed limit, that the height must be less than 256. The number
				' is part of the literal and does not come from the failing call.
				G_strLastErrMsg = "高さは256未満でなければなりません。"
			Case ERROR_INVALID_ENVIRONMENT
				G_strLastErrMsg = "指定された環境が無効です。"
			Case ERROR_INVALID_EVENT_COUNT
				G_strLastErrMsg = "指定されたセマフォ イベントの数が正しくありません。"
			Case ERROR_INVALID_EVENTNAME
				G_strLastErrMsg = "指定されたイベント名の形式が無効です。"
			Case ERROR_INVALID_EXE_SIGNATURE
				' Here the word 引数 opens the text, followed by "cannot be run in Windows/NT mode".
				' No other branch stores this wording, so unlike the literal shared by 192 and its
				' group, code 191 can be recognised from the message.
				G_strLastErrMsg = "引数 はWindows/NTモードでは実行できません。"
			Case ERROR_INVALID_FILTER_PROC
				G_strLastErrMsg = "フィルタ プロシージャが無効です。"
			Case ERROR_INVALID_FLAG_NUMBER
				G_strLastErrMsg = "渡されたフラグが正しくありません。"
			Case ERROR_INVALID_FLAGS
				G_strLastErrMsg = "フラグが無効です。"
			Case ERROR_INVALID_FORM_NAME
				G_strLastErrMsg = ""
			Case ERROR_INVALID_FORM_SIZE
				G_strLastErrMsg = ""
			Case ERROR_INVALID_FUNCTION
				G_strLastErrMsg = "関数が正しくありません。"
			Case ERROR_INVALID_GROUP_ATTRIBUTES
				G_strLastErrMsg = "指定された属性が無効です。または､ 指定された属性が､ グループ全体に対する属性と矛盾しています。"
			Case ERROR_INVALID_GROUPNAME
				G_strLastErrMsg = "指定されたグループ名の形式が無効です。"
			Case ERROR_INVALID_GW_COMMAND
				G_strLastErrMsg = "GW_*コマンドが無効です。"
			Case ERROR_INVALID_HANDLE
				' Code 6 lands here. The text speaks of an internal file identifier, but the
				' branch is chosen only by the number 6, whatever kind of handle the failing call
				' received.
				G_strLastErrMsg = "内部ファイル識別子が正しくありません。"
			Case ERROR_INVALID_HOOK_FILTER
				G_strLastErrMsg = "フック フィルタの種類が無効です。"
			Case ERROR_INVALID_HOOK_HANDLE
				G_strLastErrMsg = "フック ハンドルが無効です。"
			Case ERROR_INVALID_ICON_HANDLE
				G_strLastErrMsg = "アイコン ハンドルが無効です。"
			Case ERROR_INVALID_ID_AUTHORITY
				G_strLastErrMsg = "提供された値は､ 識別子認可に対して無効な値です。"
			Case ERROR_INVALID_INDEX
				G_strLastErrMsg = "インデックスが無効です。"
			Case ERROR_INVALID_LB_MESSAGE
				G_strLastErrMsg = "単一選択リスト ボックスに対するメッセージが無効です。"
			Case ERROR_INVALID_LEVEL
				G_strLastErrMsg = "システム コールのレベルが正しくありません。"
			Case ERROR_INVALID_LIST_FORMAT
				G_strLastErrMsg = "リストが正しくありません。"
			Case ERROR_INVALID_LOGON_HOURS
				G_strLastErrMsg = "ユーザー アカウントに時間制限があるため､ この時点ではログオンできません。"
			Case ERROR_INVALID_LOGON_TYPE
				G_strLastErrMsg = "ログオンの種類が要求されたことに対して､ 無効な値が提供されたことを示します。"
			Case ERROR_INVALID_MEMBER
				G_strLastErrMsg = "新しいメンバは不正なアカウントの種類を持っているため､ エイリアスに追加できません。"
			Case ERROR_INVALID_MENU_HANDLE
				G_strLastErrMsg = "メニュー ハンドルが無効です。"
			Case ERROR_INVALID_MESSAGE
				G_strLastErrMsg = "ウィンドウは送られたメッセージを処理できません。"
			Case ERROR_INVALID_MESSAGEDEST
				G_strLastErrMsg = "指定されたメッセージの送り先の形式が無効です。"
			Case ERROR_INVALID_MESSAGENAME
				G_strLastErrMsg = "指定されたメッセージ名の形式が無効です。"
			Case ERROR_INVALID_MINALLOCSIZE
				G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_MODULETYPE
				G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_MSGBOX_STYLE
				G_strLastErrMsg = "メッセージ ボックスのスタイルが無効です。"
			Case ERROR_INVALID_NAME
				G_strLastErrMsg = "ファイル名､ ディレクトリ名､ またはボリューム ラベルが構文的に正しくありません。"
			Case ERROR_INVALID_NETNAME
				G_strLastErrMsg = "指定されたネットワーク名の形式が無効です。"
			Case ERROR_INVALID_ORDINAL
				G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_OWNER
				G_strLastErrMsg = "オブジェクトのオーナーとして特定のセキュリティIDを割り当てることができません。"
			Case ERROR_INVALID_PARAMETER
				' Code 87 lands here with the text "The parameter is incorrect." The message does
				' not say which argument was wrong, so a caller that needs that detail has to
				' record it itself before calling G_GetWinErrMsg.
				G_strLastErrMsg = "パラメータが正しくありません。"
			Case ERROR_INVALID_PASSWORD
				G_strLastErrMsg = "指定されたネットワーク パスワードが正しくありません。"
			Case ERROR_INVALID_PASSWORDNAME
				G_strLastErrMsg = "指定されたパスワードの形式が無効です。"
			Case ERROR_INVALID_PIXEL_FORMAT
				G_strLastErrMsg = ""
			Case ERROR_INVALID_PRIMARY_GROUP
				G_strLastErrMsg = "オブジェクトのプライマリ グループとして特定のセキュリティIDを割り当てることができないことを示します。"
			Case ERROR_INVALID_PRINTER_COMMAND
				G_strLastErrMsg = "プリンタのコマンドが無効です。"
			Case ERROR_INVALID_PRINTER_NAME
				G_strLastErrMsg = "プリンタ名が無効です。"
			Case ERROR_INVALID_PRINTER_STATE
				G_strLastErrMsg = ""
			Case ERROR_INVALID_PRIORITY
				G_strLastErrMsg = "指定された優先順位が無効です。"
			Case ERROR_INVALID_SCROLLBAR_RANGE
				' 0x7FFF in this text is 32767, the largest signed 16-bit value.
				G_strLastErrMsg = "スクロール バーの範囲が0x7FFFを超えています。"
			Case ERROR_INVALID_SECURITY_DESCR
				G_strLastErrMsg = "SECURITY_DESCRIPTOR構造体が無効であることを示します。"
			Case ERROR_INVALID_SEGDPL
				G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_SEGMENT_NUMBER
				G_strLastErrMsg = "システムは､ 正しくない番号のセグメントを検出しました。"
			Case ERROR_INVALID_SEPARATOR_FILE
				G_strLastErrMsg = "指定されたセパレータ ファイルは無効です。"
			Case ERROR_INVALID_SERVER_STATE
				G_strLastErrMsg = "SAMサーバーが不正な状態にあり､ 望ましい操作を実行できないことを示します。"
			Case ERROR_INVALID_SERVICE_ACCOUNT
				G_strLastErrMsg = "アカウント名が無効か､ または存在しません。"
			Case ERROR_INVALID_SERVICE_CONTROL
				G_strLastErrMsg = "要求された制御はこのサービスのために有効になりません。"
			Case ERROR_INVALID_SERVICE_LOCK
				G_strLastErrMsg = "指定されたサービス データベース ロックが無効です。"
			Case ERROR_INVALID_SERVICENAME
				G_strLastErrMsg = "指定されたサービス名の形式が無効です。"
			Case ERROR_INVALID_SHARENAME
				G_strLastErrMsg = "指定された共有名の形式が無効です。"
			Case ERROR_INVALID_SHOWWIN_COMMAND
				G_strLastErrMsg = "ShowWindowコマンドが無効です。"
			Case ERROR_INVALID_SID
				G_strLastErrMsg = "SID構造体が無効であることを示します。"
			Case ERROR_INVALID_SIGNAL_NUMBER
				G_strLastErrMsg = "ポストされたシグナルが正しくありません。"
			Case ERROR_INVALID_SPI_VALUE
				G_strLastErrMsg = "SPI_*パラメータが無効です。"
			Case ERROR_INVALID_STACKSEG
				G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_STARTING_CODESEG
				G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_INVALID_SUB_AUTHORITY
				G_strLastErrMsg = "2次認可値は､ 特定の使用に対しては無効であることを示します。"
			Case ERROR_INVALID_TARGET_HANDLE
				G_strLastErrMsg = "対象となる内部ファイル識別子が正しくありません。"
			Case ERROR_INVALID_THREAD_ID
				G_strLastErrMsg = "スレッドIDが無効です。"
			Case ERROR_INVALID_TIME
				G_strLastErrMsg = ""
			Case ERROR_INVALID_USER_BUFFER
				G_strLastErrMsg = "供給されたユーザー バッファは､ 要求された操作に対しては無効です。"
			Case ERROR_INVALID_VERIFY_SWITCH
				' The 「」 brackets are part of the literal, so they appear in G_strLastErrMsg
				' exactly as written.
				G_strLastErrMsg = "「書き込み時に照合」スイッチ パラメータ値が正しくありません。"
			Case ERROR_INVALID_WINDOW_HANDLE
				G_strLastErrMsg = "ウィンドウ ハンドルが無効です。"
			Case ERROR_INVALID_WINDOW_STYLE
				G_strLastErrMsg = ""
			Case ERROR_INVALID_WORKSTATION
				G_strLastErrMsg = "ユーザー アカウントが制限されており､ ログオン元のワークステーションからログオンすることができません。"
			Case ERROR_IO_DEVICE
				G_strLastErrMsg = "I/Oデバイス エラーのため要求を実行できませんでした。"
			' 996 and 997 describe overlapped I/O that has not finished yet, not a failed
			' operation. A caller that treats any stored message as a failure should check for
			' these codes first.
			Case ERROR_IO_INCOMPLETE
				G_strLastErrMsg = "重複I/Oイベントがシグナル状態ではありません。"
			Case ERROR_IO_PENDING
				G_strLastErrMsg = "重複I/O操作が進行中です。"
			Case ERROR_IOPL_NOT_ENABLED
				G_strLastErrMsg = "現在､ オペレーティング システムは､ このアプリケーションを実行するように構成されていません。"
			Case ERROR_IRQ_BUSY
				' This literal holds two sentences, like the ERROR_INVALID_COMBOBOX_MESSAGE text.
				' It is one of the longest messages stored, which matters if the display has a
				' fixed width.
				G_strLastErrMsg = "ほかのデバイスと割り込み要求 (IRQ) を共有していたデバイスはオープンできません。そのIRQを使用しているほかのデバイスのうち､ 少なくとも1つはすでにオープンされました。"
			Case ERROR_IS_JOIN_PATH
				G_strLastErrMsg = "利用可能なリソースが不足しているため､ このコマンドを処理できません。"
			Case ERROR_IS_JOIN_TARGET
				G_strLastErrMsg = "以前に結合されているドライブを含むドライブに対しては､ JOINコマンドまたはSUBSTコマンドは使えません。"
			Case ERROR_IS_JOINED
				G_strLastErrMsg = "すでに結合されているドライブ上でJOINコマンドまたはSUBSTコマンドを使おうとしました。"
			Case ERROR_IS_SUBST_PATH
				G_strLastErrMsg = "指定されたパスは代替されています。"
			Case ERROR_IS_SUBST_TARGET
				G_strLastErrMsg = "ドライブを結合または代替しようとしましたが､ 対象としているドライブ上のディレクトリに､ 以前の代替ドライブがあります。"
			Case ERROR_IS_SUBSTED
				G_strLastErrMsg = "すでに代替されているドライブ上でJOINコマンドまたはSUBSTコマンドを使おうとしました。"
			Case ERROR_ITERATED_DATA_EXCEEDS_64k
				G_strLastErrMsg = "オペレーティング システムは 引数 を実行できません。"
			Case ERROR_JOIN_TO_JOIN
				G_strLastErrMsg = "すでに結合されたドライブ上のディレクトリにシステムがドライブを結合しようとしました。"
			Case ERROR_JOIN_TO_SUBST
				' From ERROR_JOIN_TO_SUBST to the end of the Select Case, only
				' ERROR_LOCK_VIOLATION and ERROR_PUBLIC_ONLY_HOOK store text. Every other branch
				' in that stretch leaves G_strLastErrMsg empty.
				G_strLastErrMsg = ""
			Case ERROR_JOURNAL_HOOK_SET
				G_strLastErrMsg = ""
			Case ERROR_KEY_DELETED
				G_strLastErrMsg = ""
			Case ERROR_KEY_HAS_CHILDREN
				G_strLastErrMsg = ""
			Case ERROR_LABEL_TOO_LONG
				G_strLastErrMsg = ""
			Case ERROR_LAST_ADMIN
				G_strLastErrMsg = ""
			Case ERROR_LB_WITHOUT_TABSTOPS
				G_strLastErrMsg = ""
			Case ERROR_LISTBOX_ID_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_LM_CROSS_ENCRYPTION_REQUIRED
				G_strLastErrMsg = ""
			Case ERROR_LOCAL_USER_SESSION_KEY
				G_strLastErrMsg = ""
			Case ERROR_LOCK_FAILED
				G_strLastErrMsg = ""
			Case ERROR_LOCK_VIOLATION
				' 33 gets this text about a file in use by another process.
				' ERROR_SHARING_VIOLATION (32) further down gets an empty message, so the two
				' neighbouring codes give different results.
				G_strLastErrMsg = "別のプロセスからアクセスされているため、プロセスはファイルにアクセスできません。"
			Case ERROR_LOCKED
				G_strLastErrMsg = ""
			Case ERROR_LOG_FILE_FULL
				G_strLastErrMsg = ""
			Case ERROR_LOGON_FAILURE
				' 1326 gets an empty message, while ERROR_ACCOUNT_RESTRICTION (1327) and
				' ERROR_INVALID_LOGON_HOURS (1328) get texts. Nearby logon codes differ in whether
				' any message is stored.
				G_strLastErrMsg = ""
			Case ERROR_LOGON_NOT_GRANTED
				G_strLastErrMsg = ""
			Case ERROR_LOGON_SESSION_COLLISION
				G_strLastErrMsg = ""
			Case ERROR_LOGON_SESSION_EXISTS
				G_strLastErrMsg = ""
			Case ERROR_LOGON_TYPE_NOT_GRANTED
				G_strLastErrMsg = ""
			Case ERROR_LUIDS_EXHAUSTED
				G_strLastErrMsg = ""
			Case ERROR_MAPPED_ALIGNMENT
				G_strLastErrMsg = ""
			Case ERROR_MAX_THRDS_REACHED
				G_strLastErrMsg = ""
			Case ERROR_MEDIA_CHANGED
				G_strLastErrMsg = ""
			Case ERROR_MEMBER_IN_ALIAS
				G_strLastErrMsg = ""
			Case ERROR_MEMBER_IN_GROUP
				G_strLastErrMsg = ""
			Case ERROR_MEMBER_NOT_IN_ALIAS
				G_strLastErrMsg = ""
			Case ERROR_MEMBER_NOT_IN_GROUP
				G_strLastErrMsg = ""
			Case ERROR_MEMBERS_PRIMARY_GROUP
				G_strLastErrMsg = ""
			Case ERROR_META_EXPANSION_TOO_LONG
				G_strLastErrMsg = ""
			Case ERROR_METAFILE_NOT_SUPPORTED
				G_strLastErrMsg = ""
			Case ERROR_MOD_NOT_FOUND
				' 126 is blank here, and ERROR_PROC_NOT_FOUND (127) is blank further down. Only
				' the number separates a missing module from a missing procedure.
				G_strLastErrMsg = ""
			' 234 commonly means the buffer was too small and more data is waiting, and 259
			' (ERROR_NO_MORE_ITEMS) marks the end of an enumeration. Both get an empty message
			' here, so a caller must decide from the code whether to retry or stop.
			Case ERROR_MORE_DATA
				G_strLastErrMsg = ""
			Case ERROR_MORE_WRITES
				G_strLastErrMsg = ""
			Case ERROR_MR_MID_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_NEGATIVE_SEEK
				G_strLastErrMsg = ""
			Case ERROR_NESTING_NOT_ALLOWED
				G_strLastErrMsg = ""
			Case ERROR_NET_WRITE_FAULT
				G_strLastErrMsg = ""
			Case ERROR_NETLOGON_NOT_STARTED
				G_strLastErrMsg = ""
			Case ERROR_NETNAME_DELETED
				G_strLastErrMsg = ""
			Case ERROR_NETWORK_ACCESS_DENIED
				G_strLastErrMsg = ""
			Case ERROR_NETWORK_BUSY
				G_strLastErrMsg = ""
			Case ERROR_NO_BROWSER_SERVERS_FOUND
				G_strLastErrMsg = ""
			Case ERROR_NO_DATA
				G_strLastErrMsg = ""
			Case ERROR_NO_DATA_DETECTED
				G_strLastErrMsg = ""
			Case ERROR_NO_IMPERSONATION_TOKEN
				G_strLastErrMsg = ""
			Case ERROR_NO_INHERITANCE
				G_strLastErrMsg = ""
			Case ERROR_NO_LOG_SPACE
				G_strLastErrMsg = ""
			Case ERROR_NO_LOGON_SERVERS
				G_strLastErrMsg = ""
			Case ERROR_NO_MEDIA_IN_DRIVE
				G_strLastErrMsg = ""
			Case ERROR_NO_MORE_FILES
				' Code 18 leaves the message empty, like ERROR_NO_MORE_ITEMS. A search loop that
				' stops on 18 has to test G_lngLastErr, because an empty message could come from
				' any blank or unlisted code.
				G_strLastErrMsg = ""
			Case ERROR_NO_MORE_ITEMS
				G_strLastErrMsg = ""
			Case ERROR_NO_MORE_SEARCH_HANDLES
				G_strLastErrMsg = ""
			Case ERROR_NO_NET_OR_BAD_PATH
				G_strLastErrMsg = ""
			Case ERROR_NO_NETWORK
				G_strLastErrMsg = ""
			Case ERROR_NO_PROC_SLOTS
				G_strLastErrMsg = ""
			Case ERROR_NO_QUOTAS_FOR_ACCOUNT
				G_strLastErrMsg = ""
			Case ERROR_NO_SCROLLBARS
				G_strLastErrMsg = ""
			Case ERROR_NO_SECURITY_ON_OBJECT
				G_strLastErrMsg = ""
			Case ERROR_NO_SHUTDOWN_IN_PROGRESS
				G_strLastErrMsg = ""
			Case ERROR_NO_SIGNAL_SENT
				G_strLastErrMsg = ""
			Case ERROR_NO_SPOOL_SPACE
				G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_ALIAS
				G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_DOMAIN
				G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_GROUP
				G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_LOGON_SESSION
				G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_MEMBER
				G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_PACKAGE
				G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_PRIVILEGE
				G_strLastErrMsg = ""
			Case ERROR_NO_SUCH_USER
				G_strLastErrMsg = ""
			Case ERROR_NO_SYSTEM_MENU
				G_strLastErrMsg = ""
			Case ERROR_NO_TOKEN
				G_strLastErrMsg = ""
			Case ERROR_NO_TRUST_LSA_SECRET
				G_strLastErrMsg = ""
			Case ERROR_NO_TRUST_SAM_ACCOUNT
				G_strLastErrMsg = ""
			Case ERROR_NO_UNICODE_TRANSLATION
				G_strLastErrMsg = ""
			Case ERROR_NO_USER_SESSION_KEY
				G_strLastErrMsg = ""
			Case ERROR_NO_VOLUME_LABEL
				G_strLastErrMsg = ""
			Case ERROR_NO_WILDCARD_CHARACTERS
				G_strLastErrMsg = ""
			Case ERROR_NOACCESS
				' 998 gets an empty message, although 5 (ERROR_ACCESS_DENIED) gets text. The names
				' look alike, but the values and the results do not.
				G_strLastErrMsg = ""
			Case ERROR_NOLOGON_INTERDOMAIN_TRUST_ACCOUNT
				G_strLastErrMsg = ""
			Case ERROR_NOLOGON_SERVER_TRUST_ACCOUNT
				G_strLastErrMsg = ""
			Case ERROR_NOLOGON_WORKSTATION_TRUST_ACCOUNT
				G_strLastErrMsg = ""
			Case ERROR_NON_MDICHILD_WINDOW
				G_strLastErrMsg = ""
			Case ERROR_NONE_MAPPED
				G_strLastErrMsg = ""
			Case ERROR_NOT_ALL_ASSIGNED
				G_strLastErrMsg = ""
			Case ERROR_NOT_CHILD_WINDOW
				G_strLastErrMsg = ""
			Case ERROR_NOT_CONNECTED
				G_strLastErrMsg = ""
			Case ERROR_NOT_CONTAINER
				G_strLastErrMsg = ""
			Case ERROR_NOT_DOS_DISK
				G_strLastErrMsg = ""
			Case ERROR_NOT_ENOUGH_MEMORY
				' 8 is blank here and ERROR_OUTOFMEMORY (14) is blank too. A memory failure
				' therefore reaches callers only as a number.
				G_strLastErrMsg = ""
			Case ERROR_NOT_ENOUGH_QUOTA
				G_strLastErrMsg = ""
			Case ERROR_NOT_ENOUGH_SERVER_MEMORY
				G_strLastErrMsg = ""
			Case ERROR_NOT_JOINED
				G_strLastErrMsg = ""
			Case ERROR_NOT_LOCKED
				G_strLastErrMsg = ""
			Case ERROR_NOT_LOGON_PROCESS
				G_strLastErrMsg = ""
			Case ERROR_NOT_OWNER
				G_strLastErrMsg = ""
			Case ERROR_NOT_READY
				G_strLastErrMsg = ""
			Case ERROR_NOT_REGISTRY_FILE
				G_strLastErrMsg = ""
			Case ERROR_NOT_SAME_DEVICE
				G_strLastErrMsg = ""
			Case ERROR_NOT_SUBSTED
				G_strLastErrMsg = ""
			Case ERROR_NOT_SUPPORTED
				G_strLastErrMsg = ""
			Case ERROR_NOTIFY_ENUM_DIR
				G_strLastErrMsg = ""
			Case ERROR_NT_CROSS_ENCRYPTION_REQUIRED
				G_strLastErrMsg = ""
			Case ERROR_NULL_LM_PASSWORD
				G_strLastErrMsg = ""
			Case ERROR_OPEN_FAILED
				G_strLastErrMsg = ""
			Case ERROR_OPEN_FILES
				G_strLastErrMsg = ""
			Case ERROR_OPERATION_ABORTED
				G_strLastErrMsg = ""
			Case ERROR_OUT_OF_PAPER
				G_strLastErrMsg = ""
			Case ERROR_OUT_OF_STRUCTURES
				G_strLastErrMsg = ""
			Case ERROR_OUTOFMEMORY
				G_strLastErrMsg = ""
			Case ERROR_PARTITION_FAILURE
				G_strLastErrMsg = ""
			Case ERROR_PASSWORD_EXPIRED
				G_strLastErrMsg = ""
			Case ERROR_PASSWORD_RESTRICTION
				G_strLastErrMsg = ""
			Case ERROR_PATH_BUSY
				G_strLastErrMsg = ""
			Case ERROR_PATH_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_PIPE_BUSY
				G_strLastErrMsg = ""
			Case ERROR_PIPE_CONNECTED
				' 535 and ERROR_PIPE_LISTENING (536) both store empty strings. Any special
				' handling for these pipe states has to be keyed on G_lngLastErr.
				G_strLastErrMsg = ""
			Case ERROR_PIPE_LISTENING
				G_strLastErrMsg = ""
			Case ERROR_PIPE_NOT_CONNECTED
				G_strLastErrMsg = ""
			Case ERROR_POPUP_ALREADY_ACTIVE
				G_strLastErrMsg = ""
			Case ERROR_POSSIBLE_DEADLOCK
				G_strLastErrMsg = ""
			Case ERROR_PRINT_CANCELLED
				G_strLastErrMsg = ""
			Case ERROR_PRINT_MONITOR_ALREADY_INSTALLED
				G_strLastErrMsg = ""
			Case ERROR_PRINT_PROCESSOR_ALREADY_INSTALLED
				G_strLastErrMsg = ""
			Case ERROR_PRINTER_ALREADY_EXISTS
				G_strLastErrMsg = ""
			Case ERROR_PRINTER_DELETED
				G_strLastErrMsg = ""
			Case ERROR_PRINTER_DRIVER_ALREADY_INSTALLED
				G_strLastErrMsg = ""
			Case ERROR_PRINTER_DRIVER_IN_USE
				G_strLastErrMsg = ""
			Case ERROR_PRINTQ_FULL
				G_strLastErrMsg = ""
			Case ERROR_PRIVATE_DIALOG_INDEX
				G_strLastErrMsg = ""
			Case ERROR_PRIVILEGE_NOT_HELD
				G_strLastErrMsg = ""
			Case ERROR_PROC_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_PROCESS_ABORTED
				G_strLastErrMsg = ""
			Case ERROR_PUBLIC_ONLY_HOOK
				' This is the last non-empty text in the Select Case. It says the hook can only be
				' set globally.
				G_strLastErrMsg = "このフックはグローバルでしか設定できません。"
			Case ERROR_READ_FAULT
				' ERROR_READ_FAULT (30) and ERROR_WRITE_FAULT (29) both store empty strings. A
				' device read or write fault is reported only through the number.
				G_strLastErrMsg = ""
			Case ERROR_REC_NON_EXISTENT
				G_strLastErrMsg = ""
			Case ERROR_REDIR_PAUSED
				G_strLastErrMsg = ""
			Case ERROR_REDIRECTOR_HAS_OPEN_HANDLES
				G_strLastErrMsg = ""
			Case ERROR_REGISTRY_CORRUPT
				G_strLastErrMsg = ""
			Case ERROR_REGISTRY_IO_FAILED
				G_strLastErrMsg = ""
			Case ERROR_REGISTRY_RECOVERED
				G_strLastErrMsg = ""
			Case ERROR_RELOC_CHAIN_XEEDS_SEGLIM
				G_strLastErrMsg = ""
			Case ERROR_REM_NOT_LIST
				G_strLastErrMsg = ""
			Case ERROR_REMOTE_SESSION_LIMIT_EXCEEDED
				G_strLastErrMsg = ""
			Case ERROR_REQ_NOT_ACCEP
				G_strLastErrMsg = ""
			Case ERROR_RESOURCE_DATA_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_RESOURCE_LANG_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_RESOURCE_NAME_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_RESOURCE_TYPE_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_REVISION_MISMATCH
				G_strLastErrMsg = ""
			Case ERROR_RING2_STACK_IN_USE
				G_strLastErrMsg = ""
			Case ERROR_RING2SEG_MUST_BE_MOVABLE
				G_strLastErrMsg = ""
			Case ERROR_RPL_NOT_ALLOWED
				G_strLastErrMsg = ""
			Case ERROR_RXACT_COMMIT_FAILURE
				G_strLastErrMsg = ""
			Case ERROR_RXACT_INVALID_STATE
				G_strLastErrMsg = ""
			Case ERROR_SAME_DRIVE
				G_strLastErrMsg = ""
			Case ERROR_SCREEN_ALREADY_LOCKED
				G_strLastErrMsg = ""
			Case ERROR_SECRET_TOO_LONG
				G_strLastErrMsg = ""
			Case ERROR_SECTOR_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_SEEK
				G_strLastErrMsg = ""
			Case ERROR_SEEK_ON_DEVICE
				G_strLastErrMsg = ""
			Case ERROR_SEM_IS_SET
				G_strLastErrMsg = ""
			Case ERROR_SEM_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_SEM_OWNER_DIED
				G_strLastErrMsg = ""
			Case ERROR_SEM_TIMEOUT
				G_strLastErrMsg = ""
			Case ERROR_SEM_USER_LIMIT
				G_strLastErrMsg = ""
			Case ERROR_SERIAL_NO_DEVICE
				G_strLastErrMsg = ""
			Case ERROR_SERVER_DISABLED
				G_strLastErrMsg = ""
			Case ERROR_SERVER_HAS_OPEN_HANDLES
				G_strLastErrMsg = ""
			Case ERROR_SERVER_NOT_DISABLED
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_ALREADY_RUNNING
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_CANNOT_ACCEPT_CTRL
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_DATABASE_LOCKED
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_DEPENDENCY_DELETED
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_DEPENDENCY_FAIL
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_DISABLED
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_DOES_NOT_EXIST
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_EXISTS
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_LOGON_FAILED
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_MARKED_FOR_DELETE
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_NEVER_STARTED
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_NO_THREAD
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_NOT_ACTIVE
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_REQUEST_TIMEOUT
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_SPECIFIC_ERROR
				G_strLastErrMsg = ""
			Case ERROR_SERVICE_START_HANG
				G_strLastErrMsg = ""
			Case ERROR_SESSION_CREDENTIAL_CONFLICT
				G_strLastErrMsg = ""
			Case ERROR_SETCOUNT_ON_BAD_LB
				G_strLastErrMsg = ""
			Case ERROR_SETMARK_DETECTED
				G_strLastErrMsg = ""
			' This matches only when the code equals -1073741824 exactly. It is not tested as a
			' bit mask, so a value such as &HC0000005 (-1073741819) falls through to Case Else.
			Case ERROR_SEVERITY_ERROR
				G_strLastErrMsg = ""
			Case ERROR_SEVERITY_INFORMATIONAL
				' This case matches only when the last error equals 1073741824 (&H40000000)
				' exactly. A code such as &H40000001 finds no equal Case and goes to Case Else,
				' and both paths store an empty string.
				G_strLastErrMsg = ""
			' Code 0 ends in this branch because it is the first case with the value 0. Text for a
			' success code belongs here rather than in the ERROR_SUCCESS or NO_ERROR branches
			' below.
			Case ERROR_SEVERITY_SUCCESS
				G_strLastErrMsg = ""
			' This matches only -2147483648 exactly. Any other code with the top bit set that is
			' not listed goes to Case Else.
			Case ERROR_SEVERITY_WARNING
				G_strLastErrMsg = ""
			Case ERROR_SHARING_BUFFER_EXCEEDED
				' Ordinary Short codes resume after the four ERROR_SEVERITY_ cases. Since each
				' Case compares a single value, mixing Integer and Short Case expressions in one
				' block does not change which branch is chosen.
				G_strLastErrMsg = ""
			Case ERROR_SHARING_PAUSED
				G_strLastErrMsg = ""
			Case ERROR_SHARING_VIOLATION
				G_strLastErrMsg = ""
			Case ERROR_SHUTDOWN_IN_PROGRESS
				G_strLastErrMsg = ""
			Case ERROR_SIGNAL_PENDING
				G_strLastErrMsg = ""
			Case ERROR_SIGNAL_REFUSED
				G_strLastErrMsg = ""
			Case ERROR_SOME_NOT_MAPPED
				G_strLastErrMsg = ""
			Case ERROR_SPECIAL_ACCOUNT
				G_strLastErrMsg = ""
			Case ERROR_SPECIAL_GROUP
				G_strLastErrMsg = ""
			Case ERROR_SPECIAL_USER
				G_strLastErrMsg = ""
			Case ERROR_SPL_NO_ADDJOB
				G_strLastErrMsg = ""
			Case ERROR_SPL_NO_STARTDOC
				G_strLastErrMsg = ""
			Case ERROR_SPOOL_FILE_NOT_FOUND
				G_strLastErrMsg = ""
			Case ERROR_STACK_OVERFLOW
				G_strLastErrMsg = ""
			Case ERROR_STATIC_INIT
				G_strLastErrMsg = ""
			Case ERROR_SUBST_TO_JOIN
				G_strLastErrMsg = ""
			Case ERROR_SUBST_TO_SUBST
				G_strLastErrMsg = ""
			Case ERROR_SUCCESS
				G_strLastErrMsg = ""
			Case ERROR_SWAPERROR
				G_strLastErrMsg = ""
			Case ERROR_SYSTEM_TRACE
				G_strLastErrMsg = ""
			Case ERROR_THREAD_1_INACTIVE
				G_strLastErrMsg = ""
			Case ERROR_TLW_WITH_WSCHILD
				G_strLastErrMsg = ""
			Case ERROR_TOKEN_ALREADY_IN_USE
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_CMDS
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_CONTEXT_IDS
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_LUIDS_REQUESTED
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_MODULES
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_MUXWAITERS
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_NAMES
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_OPEN_FILES
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_POSTS
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_SECRETS
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_SEM_REQUESTS
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_SEMAPHORES
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_SESS
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_SIDS
				G_strLastErrMsg = ""
			Case ERROR_TOO_MANY_TCBS
				G_strLastErrMsg = ""
			Case ERROR_TRANSFORM_NOT_SUPPORTED
				G_strLastErrMsg = ""
			Case ERROR_TRUST_FAILURE
				G_strLastErrMsg = ""
			Case ERROR_TRUSTED_DOMAIN_FAILURE
				G_strLastErrMsg = ""
			Case ERROR_TRUSTED_RELATIONSHIP_FAILURE
				G_strLastErrMsg = ""
			Case ERROR_UNABLE_TO_LOCK_MEDIA
				G_strLastErrMsg = ""
			Case ERROR_UNABLE_TO_UNLOAD_MEDIA
				G_strLastErrMsg = ""
			Case ERROR_UNEXP_NET_ERR
				G_strLastErrMsg = ""
			Case ERROR_UNKNOWN_PORT
				G_strLastErrMsg = ""
			Case ERROR_UNKNOWN_PRINT_MONITOR
				G_strLastErrMsg = ""
			Case ERROR_UNKNOWN_PRINTER_DRIVER
				G_strLastErrMsg = ""
			Case ERROR_UNKNOWN_PRINTPROCESSOR
				G_strLastErrMsg = ""
			Case ERROR_UNKNOWN_REVISION
				G_strLastErrMsg = ""
			Case ERROR_UNRECOGNIZED_MEDIA
				G_strLastErrMsg = ""
			Case ERROR_UNRECOGNIZED_VOLUME
				G_strLastErrMsg = ""
			Case ERROR_USER_EXISTS
				G_strLastErrMsg = ""
			Case ERROR_VC_DISCONNECTED
				G_strLastErrMsg = ""
			Case ERROR_WAIT_NO_CHILDREN
				G_strLastErrMsg = ""
			Case ERROR_WINDOW_NOT_COMBOBOX
				G_strLastErrMsg = ""
			Case ERROR_WINDOW_NOT_DIALOG
				G_strLastErrMsg = ""
			Case ERROR_WINDOW_OF_OTHER_THREAD
				G_strLastErrMsg = ""
			Case ERROR_WINS_INTERNAL
				G_strLastErrMsg = ""
			Case ERROR_WRITE_FAULT
				G_strLastErrMsg = ""
			Case ERROR_WRITE_PROTECT
				G_strLastErrMsg = ""
			Case ERROR_WRONG_DISK
				G_strLastErrMsg = ""
			Case ERROR_WRONG_PASSWORD
				G_strLastErrMsg = ""
			' These negative cases are reached only by codes with the top bit set; for example, a
			' last error of &HFFFFFFFF arrives as -1 and lands here.
			Case LZERROR_BADINHANDLE
				G_strLastErrMsg = ""
			Case LZERROR_BADOUTHANDLE
				' Code -2 lands here, the signed form of &HFFFFFFFE. The Short -2 widens to the
				' Integer -2 with its sign kept, so it does not match 65534.
				G_strLastErrMsg = ""
			Case LZERROR_BADVALUE
				' A last error of &HFFFFFFF9 arrives as -7 and ends here.
				G_strLastErrMsg = ""
			Case LZERROR_GLOBLOCK
				G_strLastErrMsg = ""
			Case LZERROR_PUBLICLOC
				G_strLastErrMsg = ""
			Case LZERROR_READ
				G_strLastErrMsg = ""
			Case LZERROR_UNKNOWNALG
				G_strLastErrMsg = ""
			Case LZERROR_WRITE
				' Together the eight LZERROR_ cases cover every value from -1 to -8, so a last
				' error in that range never reaches Case Else. -9 (&HFFFFFFF7) does reach it.
				G_strLastErrMsg = ""
			Case NO_ERROR
				G_strLastErrMsg = ""
			Case RPC_S_ADDRESS_ERROR
				' Every RPC_S_ and RPC_X_ branch from here to Case Else stores an empty string. An
				' RPC failure therefore reaches callers only as a number in the 1700 to 1900
				' range.
				G_strLastErrMsg = ""
			Case RPC_S_ALREADY_LISTENING
				G_strLastErrMsg = ""
			Case RPC_S_ALREADY_REGISTERED
				G_strLastErrMsg = ""
			Case RPC_S_BINDING_HAS_NO_AUTH
				G_strLastErrMsg = ""
			Case RPC_S_CALL_FAILED
				G_strLastErrMsg = ""
			Case RPC_S_CALL_FAILED_DNE
				G_strLastErrMsg = ""
			Case RPC_S_CALL_IN_PROGRESS
				G_strLastErrMsg = ""
			Case RPC_S_CANNOT_SUPPORT
				G_strLastErrMsg = ""
			Case RPC_S_CANT_CREATE_ENDPOINT
				G_strLastErrMsg = ""
			Case RPC_S_ENTRY_ALREADY_EXISTS
				G_strLastErrMsg = ""
			Case RPC_S_ENTRY_NOT_FOUND
				G_strLastErrMsg = ""
			Case RPC_S_FP_DIV_ZERO
				G_strLastErrMsg = ""
			Case RPC_S_FP_OVERFLOW
				G_strLastErrMsg = ""
			Case RPC_S_FP_UNDERFLOW
				G_strLastErrMsg = ""
			Case RPC_S_GROUP_MEMBER_NOT_FOUND
				G_strLastErrMsg = ""
			Case RPC_S_INCOMPLETE_NAME
				G_strLastErrMsg = ""
			Case RPC_S_INTERFACE_NOT_FOUND
				G_strLastErrMsg = ""
			Case RPC_S_INTERNAL_ERROR
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_AUTH_IDENTITY
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_BINDING
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_BOUND
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_ENDPOINT_FORMAT
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_NAF_ID
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_NAME_SYNTAX
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_NET_ADDR
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_NETWORK_OPTIONS
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_OBJECT
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_RPC_PROTSEQ
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_STRING_BINDING
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_TAG
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_TIMEOUT
				G_strLastErrMsg = ""
			Case RPC_S_INVALID_VERS_OPTION
				G_strLastErrMsg = ""
			Case RPC_S_MAX_CALLS_TOO_SMALL
				G_strLastErrMsg = ""
			Case RPC_S_NAME_SERVICE_UNAVAILABLE
				G_strLastErrMsg = ""
			Case RPC_S_NO_BINDINGS
				G_strLastErrMsg = ""
			Case RPC_S_NO_CALL_ACTIVE
				G_strLastErrMsg = ""
			Case RPC_S_NO_CONTEXT_AVAILABLE
				G_strLastErrMsg = ""
			Case RPC_S_NO_ENDPOINT_FOUND
				G_strLastErrMsg = ""
			Case RPC_S_NO_ENTRY_NAME
				G_strLastErrMsg = ""
			Case RPC_S_NO_MORE_BINDINGS
				G_strLastErrMsg = ""
			Case RPC_S_NO_MORE_MEMBERS
				G_strLastErrMsg = ""
			Case RPC_S_NO_PROTSEQS
				G_strLastErrMsg = ""
			Case RPC_S_NO_PROTSEQS_REGISTERED
				G_strLastErrMsg = ""
			Case RPC_S_NOT_ALL_OBJS_UNEXPORTED
				G_strLastErrMsg = ""
			Case RPC_S_NOT_LISTENING
				G_strLastErrMsg = ""
			Case RPC_S_NOTHING_TO_EXPORT
				G_strLastErrMsg = ""
			Case RPC_S_OBJECT_NOT_FOUND
				G_strLastErrMsg = ""
			Case RPC_S_OUT_OF_RESOURCES
				G_strLastErrMsg = ""
			Case RPC_S_PROCNUM_OUT_OF_RANGE
				G_strLastErrMsg = ""
			Case RPC_S_PROTOCOL_ERROR
				G_strLastErrMsg = ""
			Case RPC_S_PROTSEQ_NOT_FOUND
				G_strLastErrMsg = ""
			Case RPC_S_PROTSEQ_NOT_SUPPORTED
				G_strLastErrMsg = ""
			Case RPC_S_SERVER_TOO_BUSY
				G_strLastErrMsg = ""
			Case RPC_S_SERVER_UNAVAILABLE
				G_strLastErrMsg = ""
			Case RPC_S_STRING_TOO_LONG
				G_strLastErrMsg = ""
			Case RPC_S_TYPE_ALREADY_REGISTERED
				G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_AUTHN_LEVEL
				G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_AUTHN_SERVICE
				G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_AUTHN_TYPE
				G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_AUTHZ_SERVICE
				G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_IF
				G_strLastErrMsg = ""
			Case RPC_S_UNKNOWN_MGR_TYPE
				G_strLastErrMsg = ""
			Case RPC_S_UNSUPPORTED_NAME_SYNTAX
				G_strLastErrMsg = ""
			Case RPC_S_UNSUPPORTED_TRANS_SYN
				G_strLastErrMsg = ""
			Case RPC_S_UNSUPPORTED_TYPE
				G_strLastErrMsg = ""
			Case RPC_S_UUID_NO_ADDRESS
				G_strLastErrMsg = ""
			Case RPC_S_WRONG_KIND_OF_BINDING
				G_strLastErrMsg = ""
			Case RPC_S_ZERO_DIVIDE
				G_strLastErrMsg = ""
			Case RPC_X_BAD_STUB_DATA
				G_strLastErrMsg = ""
			Case RPC_X_BYTE_COUNT_TOO_SMALL
				G_strLastErrMsg = ""
			Case RPC_X_ENUM_VALUE_OUT_OF_RANGE
				G_strLastErrMsg = ""
			Case RPC_X_NO_MORE_ENTRIES
				G_strLastErrMsg = ""
			Case RPC_X_NULL_REF_POINTER
				G_strLastErrMsg = ""
			Case RPC_X_SS_CANNOT_GET_CALL_HANDLE
				G_strLastErrMsg = ""
			Case RPC_X_SS_CHAR_TRANS_OPEN_FAIL
				G_strLastErrMsg = ""
			Case RPC_X_SS_CHAR_TRANS_SHORT_FILE
				G_strLastErrMsg = ""
			Case RPC_X_SS_CONTEXT_DAMAGED
				G_strLastErrMsg = ""
			Case RPC_X_SS_HANDLES_MISMATCH
				G_strLastErrMsg = ""
			Case RPC_X_SS_IN_NULL_CONTEXT
				' RPC_X_SS_IN_NULL_CONTEXT is the last listed case before Case Else. A new code
				' with its own text can be added as a Case anywhere in the block, as long as no
				' earlier Case has the same value.
				G_strLastErrMsg = ""
			' Every value not listed above, including all other negative values, leaves the
			' message empty while G_lngLastErr still holds the number.
			Case Else
				' This branch stores the same empty string as the blank Cases above. Moving a code
				' between a blank Case and Case Else changes nothing for callers; only branches
				' with text alter what G_strLastErrMsg shows.
				G_strLastErrMsg = ""
		End Select
	End Sub
End Module
