Partial Public Class frmDocker
	Inherits DevExpress.XtraEditors.XtraForm

	'Required by the Windows Form Designer

	Dim bIsLoading As Boolean = True
	Dim sMsg As String = ""
	Dim iResponse As Integer = 0
	Dim iBodySide As Integer = -1
	Dim bCopy As Boolean = False
	Dim iNumCopies As Integer = 1
	Dim iRotateDirection As Integer = -1
	Dim bScaleProportional As Boolean = True
	Dim iScaleDirection As Integer = 1
	Dim iSlashDirection As Integer = -1
	Dim iFoldDirection As Integer = -1
	Dim iNTType As Integer = -1
	Dim lNumLineTypes As Integer = 0
	Dim iLocatePointType As Integer = 0
	Dim iSlashType As Integer = -1
	Dim TMObjectIndex As Integer = 0
	Dim CheckNotchSide As Integer = 0
	Dim iSymPlaceDirection As Integer = -1
	Dim sType As String = ""
	''' <summary>
	''' Read once, when the form instance is constructed and before InitializeComponent runs, so
	''' later changes to Obj.Type do not show up here.
	''' </summary>
	Dim TempType As Integer = Obj.Type
	Dim TempColor As Color = Color.Empty
	Dim TempWidth As Integer = -1
	Dim TempStyle As Integer = -1
	Dim iCHWidth As Integer = -1, iCHStyle As Integer = -1, iCHLayer As Integer = -1
	Dim iOFWidth As Integer = -1, iOFStyle As Integer = -1, iOFLayer As Integer = -1
	Dim bChangeColor As Boolean = False, bChangeWidth As Boolean = False, bChangeStyle As Boolean = False, bChangeType As Boolean = False
	Dim bMitreSeam As Boolean = False
	Dim iRefLine As Integer = 0

	Public Sub New()
		InitializeComponent()
	End Sub

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(disposing As Boolean)
		' Designer components are released only on explicit disposal, because from the finalizer
		' other managed objects may already be finalized.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		' Runs on both paths so the base form always releases its own resources.
		MyBase.Dispose(disposing)
	End Sub

End Class
