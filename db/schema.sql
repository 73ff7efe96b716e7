-- The database of valrotix on PostgreSQL: the tables and columns the program reads and writes, and
-- the set-returning functions its SQL selects from. Flags compared with 0 or 1 are integers.

create table systables (
    systableid integer primary key, descripid varchar(100), idfield varchar(100),
    allowgroups boolean not null default false, selectviewkey varchar(100), selectviewfilt text);

-- The views of the program: the select of each, by key (systables.selectviewkey names one).
create table sysviews (viewkey varchar(100) primary key, descrip varchar(200), sqlgrid text not null);

create table mygroups (
    mygroupid serial primary key, mygroupname varchar(200), remark text, systableid integer,
    appcode varchar(50), isglobal boolean not null default false);

create table mygroupitems (
    mygroupitemid serial primary key, mygroupid integer not null references mygroups on delete cascade, entityid integer);

create table clientfilters (
    clientfilterid serial primary key, dispname varchar(200), lookupsql text, viewoverride text, strenum text,
    displaymember varchar(100));

create table itemsubcats (
    subcatid serial primary key, remark text, example varchar(200), numgroups integer,
    grp1name varchar(100), grp2name varchar(100), grp3name varchar(100), grp4name varchar(100),
    grp5name varchar(100), grp6name varchar(100), grp7name varchar(100),
    grp1charnum integer, grp2charnum integer, grp3charnum integer, grp4charnum integer,
    grp5charnum integer, grp6charnum integer, grp7charnum integer,
    xname varchar(100), yname varchar(100), zname varchar(100), pname varchar(100), sname varchar(100),
    vxname varchar(100), vyname varchar(100),
    xfixedvalue varchar(100), yfixedvalue varchar(100), zfixedvalue varchar(100), pfixedvalue varchar(100),
    sfixedvalue varchar(100), vxfixedvalue varchar(100), vyfixedvalue varchar(100),
    xdesparamid integer, ydesparamid integer, zdesparamid integer, pdesparamid integer, sdesparamid integer,
    vxdesparamid integer, vydesparamid integer,
    xdestablecolid integer, ydestablecolid integer, zdestablecolid integer, pdestablecolid integer,
    vxdestablecolid integer, vydestablecolid integer);

create table items (
    itemid serial primary key, itemcode varchar(100), itemname varchar(255), shortname varchar(100),
    subcatid integer references itemsubcats, itemsizeid integer, costingitemid integer,
    oldcode varchar(100), oldname varchar(255), shelflife integer, matspec varchar(255),
    qtydef double precision, qtyasreq boolean not null default false, matlistok boolean not null default false,
    bomnonstd boolean not null default false, application text, selectvmstype integer,
    bomthk double precision, wtpermtr double precision, areapermtr double precision, wtperno double precision,
    bommatsection varchar(100), sectiondim1 double precision, sectiondim2 double precision, sectiondim3 double precision,
    xvalue varchar(100), yvalue varchar(100), zvalue varchar(100), pvalue varchar(100), svalue varchar(100),
    nextindex integer);

create table pidunits (pidunitid serial primary key, pidinfo varchar(255));

create table itemvms (
    itemvmsid serial primary key, itemid integer references items, subcatid integer references itemsubcats,
    specnum integer, revnum integer, vmsindex integer, version varchar(100),
    iscurrent integer not null default 0, hasbom boolean not null default false,
    pidunitid integer references pidunits, specwrite varchar(255), specmatspec varchar(255),
    kanspecs text, suppspec text, packing text, make text,
    vxvalue varchar(100), vyvalue varchar(100), selectformula text);

create table stanspecs (
    stanspecid serial primary key, specnum varchar(100), amendment boolean not null default false,
    part varchar(50), writeas varchar(255), title text);

create table itemspecs (
    itemspecid serial primary key, itemvmsid integer references itemvms on delete cascade,
    stanspecid integer references stanspecs);

create table itemvmsbom (
    itemvmsbomid serial primary key, itemvmsid integer references itemvms on delete cascade,
    childitemvmsid integer references itemvms, qty double precision, qtyformula text);

-- The work-order units a specification version may be linked to.
create function plnlistpidu() returns table (pidunitid integer, pidinfo varchar) language sql stable as
$$ select pidunitid, pidinfo from pidunits $$;

-- Every specification version with its standard specifications (itemspecid is null for a version with none);
-- the fields of stanspecs keep their names, since the screens copy rows of stanspecs into these rows.
create function invlistitemspecs() returns table (
    itemspecid integer, itemvmsid integer, stanspecid integer, itemid integer, subcatid integer,
    specnum varchar, amendment boolean, part varchar, writeas varchar, title text) language sql stable as
$$ select s.itemspecid, v.itemvmsid, s.stanspecid, v.itemid, v.subcatid, t.specnum, t.amendment, t.part, t.writeas, t.title
   from itemvms v left join itemspecs s on s.itemvmsid = v.itemvmsid left join stanspecs t on t.stanspecid = s.stanspecid $$;

-- The bill of materials of each specification version: its child versions with their items.
create function deslistitemvmsbom() returns table (
    itemvmsbomid integer, itemvmsid integer, childitemvmsid integer, itemid integer, itemcode varchar,
    itemname varchar, specwrite varchar, qty double precision, qtyformula text) language sql stable as
$$ select b.itemvmsbomid, b.itemvmsid, b.childitemvmsid, c.itemid, i.itemcode, i.itemname, c.specwrite, b.qty, b.qtyformula
   from itemvmsbom b join itemvms c on c.itemvmsid = b.childitemvmsid left join items i on i.itemid = c.itemid $$;

insert into sysviews (viewkey, descrip, sqlgrid) values
    ('items', 'Items', 'select itemid, itemcode, itemname, subcatid from items'),
    ('pidunits', 'Work order units', 'select pidunitid, pidinfo from plnlistpidu()');
insert into systables (systableid, descripid, idfield, allowgroups, selectviewkey, selectviewfilt) values
    (1, 'Item', 'itemid', true, 'items', ''),
    (2, 'Work order unit', 'pidunitid', false, 'pidunits', '');
