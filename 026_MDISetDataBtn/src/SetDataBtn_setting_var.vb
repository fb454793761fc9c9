' Declares forty classes, numbered 1 to 40, that each inherit SetDataBtn_setting and add no
' members of their own. Every one therefore behaves exactly as its base class, and the only
' difference among them is the number in the type name, which keeps them separate types. Any
' change in behaviour belongs in SetDataBtn_setting, since an edit there reaches all forty at
' once.
Imports VariableManager

  
''' <summary>
''' With no constructor declared, the compiler supplies a parameterless one that calls the base
''' class's parameterless constructor. This class, and each one below, compiles only while
''' SetDataBtn_setting keeps such a constructor accessible.
''' </summary>
Public Class SetDataBtn_1_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_2_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_3_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_4_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_5_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_6_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_7_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_8_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_9_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_10_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_11_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_12_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_13_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_14_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_15_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_16_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_17_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_18_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_19_setting
    Inherits SetDataBtn_setting

End Class

''' <summary>
''' Like the others, it takes all fields, properties and methods from the base class. An override
''' added to one numbered class alone would make only that number behave differently.
''' </summary>
Public Class SetDataBtn_20_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_21_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_22_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_23_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_24_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_25_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_26_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_27_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_28_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_29_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_30_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_31_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_32_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_33_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_34_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_35_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_36_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_37_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_38_setting
    Inherits SetDataBtn_setting

End Class

Public Class SetDataBtn_39_setting
    Inherits SetDataBtn_setting

End Class

''' <summary>
''' Ends the numbered series at 40; a number outside 1 to 40 has no matching class here.
''' </summary>
Public Class SetDataBtn_40_setting
    Inherits SetDataBtn_setting

End Class
