-- The tables of the program's postage file (aspostage.mdb), as the installer once shipped them.

CREATE TABLE [CompensationLevels] (
    [CompensationLevelID] COUNTER,
    [CompensationLevel] CURRENCY
);

CREATE TABLE [EnhancedCompensation] (
    [PostageTypeID] LONG,
    [Level] LONG,
    [CompensationLevel] CURRENCY,
    [CompensationCost] CURRENCY
);

CREATE TABLE [InternationalPostageTypes] (
    [PostageTypeID] COUNTER,
    [PostageTypeName] TEXT(100),
    [Cancelled] YESNO
);

CREATE TABLE [PostageCosts] (
    [PostageTypeID] LONG,
    [Weight] SINGLE,
    [Price] CURRENCY,
    [CompensationLevelID] LONG,
    [Threshold] LONG,
    [EachAdditional] LONG,
    [AdditionalCost] CURRENCY,
    [ToMax] LONG
);

CREATE TABLE [PostageTypes] (
    [PostageTypeID] COUNTER,
    [PostageTypeName] TEXT(100),
    [Cancelled] YESNO
);
