insert into icitems values ('A1', 'Widget'), ('B2', 'Bolt'), ('C3', 'Nut');
insert into icitemgroup values ('Tools'), ('Parts');
insert into icitemtype values ('Stock'), ('Service');
insert into icitemctrl values ('C1', 'Tax'), ('C2', 'Discount');
