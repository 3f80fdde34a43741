''' <summary>
''' The command sections that Command hands to swgde through Cmd.dll, spelled as the callers
''' spell them.
''' </summary>
Public Enum Sections
    OpenFile
    OpenFolder
    SwichName
    SplitMerge
    CommandPrompt
    PowerShell
    PasteText
    ClassifyByMuicTag
    SimplePlaylist
    TagEditor
    AdvancedPlayList
    SortByImageSize
    SortByExtension
    SortByImageDate
    CreateZipFile
    CreateAdvacnedZip
    ExtractFile
    ExtractSeparateFolders
    ScanForHidden
    OpenWithNotePad
    TelvaLinEditor
    TelvaLinNotePad
    CopyNames
    CustomNameCopy
    NewFolderSimple
    NewFolder
    DeleteOnReboot
    OpenWithCommand
    BasicRename
    CopyToNewFolder
    CopyToLibrary
    WindowsTools
    ChangeAttribute
    TelvaLinCalcChecksum
    TelvaLinPack
    TelvaLinUnpack
    ImageResize
    PasteImage
    ExtractIcon
    TelvaLinAudioSearch
    TelvaLinImageSearch
    TelvaLinVideoSearch
    FolderOptions
    FolderPrint
    CopyStructure
End Enum
