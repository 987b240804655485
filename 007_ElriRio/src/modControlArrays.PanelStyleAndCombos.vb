' Holds shared references to the panel-style buttons and to the flare, waistband, sleeve-cap and
' extension combos.
Imports DevExpress.XtraEditors

Partial Module modControlArrays

    Friend PanelStyleBtns(2) As CheckEdit
    Friend cmbFlare As ComboBoxEdit
    Friend cmbFlareDepth As ComboBoxEdit
    Friend cmbWaistband As ComboBoxEdit
    Friend cmbSleeveCapHeight As ComboBoxEdit
    Friend cmbCfExtension As ComboBoxEdit
    Friend cmbCbExtension As ComboBoxEdit

End Module
