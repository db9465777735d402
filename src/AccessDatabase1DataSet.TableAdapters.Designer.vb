Namespace AccessDatabase1DataSetTableAdapters

    Partial Public Class ConstraintsTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class CoordinatesTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class CosinesTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class DeadLoadTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class ElementTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class InelasticTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class MaterialTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class Material_AxialTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class Material_MOMTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class Project_InfoTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class RestraintsTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class SOL01_ElementTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class SOL01_JointTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class SOL04_FactorTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class SOL04_JointTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class SOL04_OutputOptTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

    Partial Public Class TemplateTableAdapter
        Inherits Global.System.ComponentModel.Component

    End Class

End Namespace
