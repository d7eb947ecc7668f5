-- Queries of NSP0000database, one "-- [key]" section each; {0}, {1}, ... take the parameter
-- list's items in order, values bound as parameters.

-- [lockUpdate]
SELECT NO_SLIP FROM NO_SLIP FOR UPDATE;

-- [getStockWp]
SELECT WEIGHT_STOCK, UNIT_PRICE_STOCK, MONEY_STOCK FROM STOCK_WP
 WHERE DTS_YM = {0} AND CD_SUPPLIER = {1} AND CD_SHIPMENT = {2} AND CD_WP = {3} AND CD_GRADE = {4};

-- [getSysdatetime]
SELECT TO_CHAR(LOCALTIMESTAMP, 'YYYY/MM/DD HH24:MI:SS') AS STR_VALUE;

-- [getLastDay]
SELECT CAST(EXTRACT(DAY FROM MAKE_DATE(CAST({0} AS INTEGER), CAST({1} AS INTEGER), 1)
 + INTERVAL '1 month - 1 day') AS INTEGER) AS LASTDAY;

-- [getNowTax]
SELECT NOW_TAX FROM TAX WHERE ID = {1} AND DTS_START <= CAST({0} AS DATE)
 ORDER BY DTS_START DESC LIMIT 1;

-- [getNewSlipNo]
SELECT NO_SLIP FROM NO_SLIP WHERE ID = {0} {1};

-- [updateSlipNo]
UPDATE NO_SLIP SET NO_SLIP = {1} WHERE ID = {0};
