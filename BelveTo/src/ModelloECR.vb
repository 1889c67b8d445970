''' <summary>
''' Register models as Progetto.Modello holds them (DatiModelli numbers), for the code that picks
''' a model's images. ZERO71 is the ZERO7 TT and ZERO7G the SEVEN-T, which share the ZERO7
''' images; SELFY is the SF-EP80. No model in DatiModelli has the number of SMARTY_PM.
''' </summary>
Public Enum ModelloECR
    MODELLO_ZERO7 = DatiModelli.ZERO7
    MODELLO_ZERO71 = DatiModelli.ZERO7_TT
    MODELLO_SMARTY = DatiModelli.SMARTY
    MODELLO_SELFY = DatiModelli.SF
    MODELLO_ZERO7G = DatiModelli.SEVEN_T
    MODELLO_SMARTY_PM = 10
End Enum
