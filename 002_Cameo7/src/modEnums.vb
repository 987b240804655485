Module modEnums
    'Purpose: Enumerations named by the program's modules and forms

    ''' <summary>
    ''' The module that is running (udtGlobal.CameoModule).
    ''' </summary>
    Friend Enum ENUM_CAMEO_MODULE
        CAMEO_DATABASE = 0
    End Enum

    ''' <summary>
    ''' Body types as stored in udtGlobal.BodyType: 0 Women, 1 Men, 2 Children.
    ''' </summary>
    Friend Enum eBodyType
        Women = 0
        Men = 1
        Children = 2
    End Enum

    Friend Enum BodyType
        Men = 1
        Children = 2
    End Enum

    Friend Enum eCustomBoxButtons
        btOKOnly = 1
    End Enum

    Friend Enum BodyTypeEnum
        Female = 0
        Male = 1
        Children = 2
    End Enum

    Friend Enum FigureType
        Women = 0
        Men = 1
        Children = 2
    End Enum

    Friend Enum enumBodyType
        Women = 0
        Men = 1
        Children = 2
    End Enum

    ''' <summary>
    ''' udtShow.ShowView in Manage Styles: the index of the cboShowView item.
    ''' </summary>
    Friend Enum enumShowView
        ShowAllStyles = 0
        ShowActiveStyles = 1
        ShowDateRange = 2
    End Enum

    ''' <summary>
    ''' udtShow.ShowView for the materials list: 1 lists only active materials, any other value
    ''' lists all of them by group.
    ''' </summary>
    Friend Enum ShowMaterialsView
        Group = 0
        Active = 1
    End Enum

    ''' <summary>
    ''' CustomBox styles: 1 OK only, 2 Yes/No, 3 Yes/No/Cancel.
    ''' </summary>
    Friend Enum BoxStyle
        OkOnly = 1
        YesNo = 2
        YesNoCancel = 3
    End Enum

    Friend Enum eCustomBoxType
        OkOnly = 1
        AskYesNo = 2
        AskYesNoCancel = 3
    End Enum

    ''' <summary>
    ''' CustomBox replies: the Tag of the frmDialog button pressed.
    ''' </summary>
    Friend Enum BoxResult
        Ok = 0
        No = 1
        Yes = 2
        Cancel = 3
    End Enum

    ''' <summary>
    ''' Entity kinds as the CAD control's GetKind returns them (1 line, 8 arc, 14 symbol insert).
    ''' </summary>
    Friend Enum myEntityType
        cmeLine = 1
        cmeCircleArc = 8
        cmeEllipse = 9
        cmeSpline = 10
        cmePolyline = 11
        cmeBlock = 12
        cmeSymbol = 14
    End Enum

End Module
