create table icitems (itemcode varchar(20) primary key, itemdesc varchar(100));
create table icitemgroup (itemgroup varchar(20) primary key);
create table icitemtype (itemtype varchar(20) primary key);
create table icitemctrl (ctrlcode varchar(20) primary key, ctrldesc varchar(100));
