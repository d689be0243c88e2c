-- Seed rows of account4_PRIVATE.mdb (PRIVATE): the household chart of seed_house.sql without 1100-1320.
.read seed_house.sql
DELETE FROM M_補助科目 WHERE 勘定科目ID BETWEEN '1100' AND '1320';
DELETE FROM M_勘定科目 WHERE 勘定科目ID BETWEEN '1100' AND '1320';
