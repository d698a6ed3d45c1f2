' Names other screens give this panel's parts: its document tabs (tbcDocsCont,
' frm_ExtractMinutBM; DocumentPanel, frm_BoardMeeting) and the document control holding the template (XDoc, frm_PanelleftBM).
Partial Class frm_PanelmainBM
    Friend ReadOnly Property DocTab As TabControl
        Get
            Return tbcDocsCont
        End Get
    End Property
    Friend ReadOnly Property DocumentPanel As TabControl
        Get
            Return tbcDocsCont
        End Get
    End Property
    Friend ReadOnly Property ObjWord As AxDSOFramer.AxFramerControl
        Get
            Return XDoc
        End Get
    End Property
End Class
