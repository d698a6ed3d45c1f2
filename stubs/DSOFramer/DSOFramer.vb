' Stand-in for the DSOFramer type library's enumerations (DSOFramer.dsoFileCommandType,
' dsoActivationPolicy) that the callers pass to the control; values are the library's own.
Namespace DSOFramer

    Public Enum dsoFileCommandType
        dsoFileNew = 0
        dsoFileOpen = 1
        dsoFileClose = 2
        dsoFileSave = 3
        dsoFileSaveAs = 4
        dsoFilePrint = 5
        dsoFilePageSetup = 6
        dsoFileProperties = 7
        dsoFilePrintPreview = 8
    End Enum

    Public Enum dsoActivationPolicy
        dsoActivationPolicyDefault = 0
        dsoActivationPolicyAlways = 0
        dsoKeepUIActiveOnAppDeactive = 1
        dsoDeactivateWhenFormDeactivated = 2
        dsoActivateManually = 4
        dsoActivationPolicyNever = 4
        dsoActivateNever = 4
        docActivateWindowLess = 8
        dsoAllowActivation = 16
        dsoNoClientAction = 32
        dsoBlockActivatePolicy = 64
        dsoEmbedded = 128
    End Enum

End Namespace
