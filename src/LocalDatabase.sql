create table tblName (NameLSID varchar(255), NameFull varchar(255), NameVernaculars varchar(255));
create table tblAttribute (AttributeNameFK varchar(255), AttributeName varchar(255), AttributeValues varchar(255));
