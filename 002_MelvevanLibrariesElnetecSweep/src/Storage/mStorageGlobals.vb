' Shares one ProjectConfig across this assembly; it stays Nothing until some code assigns it.
Namespace Storage
Friend Module mStorageGlobals
    Friend g_dsProjects As ProjectConfig
End Module
End Namespace
