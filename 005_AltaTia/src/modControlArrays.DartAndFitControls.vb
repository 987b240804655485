' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AxWMPLib
Imports CADEngine.NET
Imports DevExpress.BonusSkins
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraExport
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports FocusedTextBox
Imports PLUSManaged
Imports System.Data.SqlServerCe
Imports System.Windows.Forms

Partial Module modControlArrays

    Friend cmbBraSize As ComboBoxEdit

    Friend cmbDartPtVert As ComboBoxEdit

    Friend cmbDartPtHorz As ComboBoxEdit

    Friend cmbNeckSplit As ComboBoxEdit

    Friend cmbBShoulderDartLen As ComboBoxEdit

    Friend cmbDartOverride As ComboBoxEdit

    Friend cmbSideWaistPoint As ComboBoxEdit

    Friend cmbSideHipPoint As ComboBoxEdit

    Friend cmbPantHemMove As ComboBoxEdit

    Friend FDartStyleBtns(3) As CheckEdit

    Friend BDartStyleBtns(3) As CheckEdit

    Friend InsetBtns(2) As CheckEdit

    Friend cmbRaiseWaist As ComboBoxEdit

    Friend cmbPantyStretch As ComboBoxEdit

    Friend SkirtBtns(8) As CheckEdit

    Friend chkCrotchPanel As DevExpress.XtraEditors.CheckEdit

    Friend DTopLengthBtns(5) As CheckEdit

    Friend cmbTummyAdj As ComboBoxEdit

End Module
