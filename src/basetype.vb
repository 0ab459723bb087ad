Public Enum ModeCreate
    Empty_Catalog = 0 '空目录
    Copy_From_Base_Catalog = 1 '复制基础目录
End Enum

''' <summary>
''' Values are written as integers to the frozen attribute, so never renumber them.
''' </summary>
Public Enum FrozenType
    All_can_read_or_write = 0 '所有人可读写
    Forbid_user_to_write = 2 '用户禁止写
    Forbid_all_to_write = 10 '所有人禁止写
    Only_administrator_can_read_or_write = 1 '仅管理员可读写
    Only_administrator_can_read = 9 '仅管理员可读
    Forbid_all_to_read_or_write = 5 '所有人禁止读写
End Enum

Public Enum XsBool
    No = 0
    Yes = 1
End Enum
