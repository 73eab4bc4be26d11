-- Stand-in for the host's outside library DataPLAN_SDK: its own tables in the archive, written from the library's calls.
-- Dates are stored as text 'yyyy-MM-dd HH:mm:ss', Booleans as 0/1.

-- The features the host defines for each entity (IdType 5: matched by substring).
CREATE TABLE IF NOT EXISTS Feature_Entity_Default (
    IdFeature   INTEGER,
    EntityName  TEXT,
    Description TEXT,
    IdType      INTEGER
);

CREATE TABLE IF NOT EXISTS Common_DataPLAN_Bank (
    Id           INTEGER PRIMARY KEY,
    NameComplete TEXT
);

-- For a record (EntityName, SubEntityType, IdEntity): the records of other entities that refer to it.
CREATE TABLE IF NOT EXISTS RelationShip (
    EntityName           TEXT,
    SubEntityType        INTEGER,
    IdEntity             INTEGER,
    RefEntityDescription TEXT,
    RefInfo              TEXT
);
