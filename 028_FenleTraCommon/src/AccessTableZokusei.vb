''' <summary>
''' Values run from 0 to 8 in declaration order, so reordering them changes the numbers.
''' コメント is DESCRIPTION under its own name.
''' </summary>
Public Enum AccessTableZokusei
    TABLE_NAME
    TABLE_TYPE
    TABLE_GUID
    DESCRIPTION
    TABLE_PROPID
    DATE_CREATED
    DATE_MODIFIED
    TABLE_SCHEMA
    TABLE_CATALOG
    コメント = DESCRIPTION
End Enum
