-- The database the client's SQL runs against (MariaDB). Text columns that the client compares
-- with '' are NOT NULL DEFAULT ''.
CREATE DATABASE IF NOT EXISTS rallabex;
USE rallabex;

CREATE TABLE y_misc (
  miscid INT AUTO_INCREMENT PRIMARY KEY,
  miscname VARCHAR(50) NOT NULL DEFAULT '',
  miscval VARCHAR(200) NOT NULL DEFAULT ''
);

CREATE TABLE u_user (
  username VARCHAR(50) NOT NULL PRIMARY KEY,
  userpwd VARCHAR(50) NOT NULL DEFAULT '',
  userright VARCHAR(60) NOT NULL DEFAULT '',
  userauthcode VARCHAR(50) NOT NULL DEFAULT '',
  userstatus VARCHAR(2) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

CREATE TABLE a_paymentlist (
  plid INT AUTO_INCREMENT PRIMARY KEY,
  plname VARCHAR(50) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

CREATE TABLE a_customer (
  custid INT AUTO_INCREMENT PRIMARY KEY,
  custcode VARCHAR(20) NOT NULL DEFAULT '',
  custname VARCHAR(100) NOT NULL DEFAULT '',
  hastube VARCHAR(1) NOT NULL DEFAULT 'F',
  hasppn VARCHAR(1) NOT NULL DEFAULT 'F',
  custaddress VARCHAR(200) NOT NULL DEFAULT '',
  custcity VARCHAR(50) NOT NULL DEFAULT '',
  custphone VARCHAR(50) NOT NULL DEFAULT '',
  custmphone VARCHAR(50) NOT NULL DEFAULT '',
  custemail VARCHAR(100) NOT NULL DEFAULT '',
  custremarks VARCHAR(200) NOT NULL DEFAULT '',
  pcid_first VARCHAR(20) NOT NULL DEFAULT '',
  pcname_first VARCHAR(100) NOT NULL DEFAULT '',
  pcid_second VARCHAR(20) NOT NULL DEFAULT '',
  pcname_second VARCHAR(100) NOT NULL DEFAULT '',
  pcid_third VARCHAR(20) NOT NULL DEFAULT '',
  pcname_third VARCHAR(100) NOT NULL DEFAULT '',
  createdname VARCHAR(50) NOT NULL DEFAULT '',
  custstatus VARCHAR(2) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

CREATE TABLE t_pricecategory (
  pcid INT AUTO_INCREMENT PRIMARY KEY,
  pccode VARCHAR(20) NOT NULL DEFAULT '',
  pcname VARCHAR(100) NOT NULL DEFAULT '',
  createdname VARCHAR(50) NOT NULL DEFAULT '',
  pcstatus VARCHAR(2) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

CREATE TABLE t_tubecategory (
  tubecatid INT AUTO_INCREMENT PRIMARY KEY,
  tubecatname VARCHAR(100) NOT NULL DEFAULT '',
  tubecatprefix VARCHAR(10) NOT NULL DEFAULT '',
  tubecatmetric VARCHAR(20) NOT NULL DEFAULT '',
  tubecatdensity VARCHAR(20) NOT NULL DEFAULT '0',
  hasstock VARCHAR(1) NOT NULL DEFAULT 'F',
  hastube VARCHAR(1) NOT NULL DEFAULT 'F',
  isformula VARCHAR(1) NOT NULL DEFAULT 'F',
  createdname VARCHAR(50) NOT NULL DEFAULT '',
  tubecatstatus VARCHAR(2) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

CREATE TABLE t_tubeprice (
  tubepriceid INT AUTO_INCREMENT PRIMARY KEY,
  pricecatid VARCHAR(20) NOT NULL DEFAULT '',
  pricecatname VARCHAR(100) NOT NULL DEFAULT '',
  tubecatid VARCHAR(20) NOT NULL DEFAULT '',
  tubecatname VARCHAR(100) NOT NULL DEFAULT '',
  tubeprice DECIMAL(18,2) NOT NULL DEFAULT 0,
  createdname VARCHAR(50) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

CREATE TABLE t_tubelist (
  tubeid INT AUTO_INCREMENT PRIMARY KEY,
  tubecode VARCHAR(20) NOT NULL DEFAULT '',
  tubeserial VARCHAR(30) NOT NULL DEFAULT '',
  tubecatid VARCHAR(20) NOT NULL DEFAULT '',
  tubecatname VARCHAR(100) NOT NULL DEFAULT '',
  tubeownerid VARCHAR(20) NOT NULL DEFAULT '0',
  tubeownername VARCHAR(100) NOT NULL DEFAULT '',
  tuberemarks VARCHAR(200) NOT NULL DEFAULT '',
  createdname VARCHAR(50) NOT NULL DEFAULT '',
  tubestatus VARCHAR(2) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

-- Where each cylinder is: '0' / 'FENSAREX' is the depot, anything else a customer.
CREATE TABLE t_tubeposition (
  tubeid INT NOT NULL PRIMARY KEY,
  tubeserial VARCHAR(30) NOT NULL DEFAULT '',
  lastposition_id VARCHAR(20) NOT NULL DEFAULT '0',
  lastposition_name VARCHAR(100) NOT NULL DEFAULT '',
  lastupdate_date DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  status VARCHAR(2) NOT NULL DEFAULT ''
);

-- histcat: R input, A sold, B back, C moved, AF written off.
CREATE TABLE t_tubehistory (
  histid INT AUTO_INCREMENT PRIMARY KEY,
  tubeid INT NOT NULL,
  tubeserial VARCHAR(30) NOT NULL DEFAULT '',
  histdate DATE NOT NULL,
  histcat VARCHAR(2) NOT NULL DEFAULT '',
  histremarks VARCHAR(200) NOT NULL DEFAULT '',
  histrefcode VARCHAR(50) NOT NULL DEFAULT '',
  fromid VARCHAR(20) NOT NULL DEFAULT '',
  fromname VARCHAR(100) NOT NULL DEFAULT '',
  toid VARCHAR(20) NOT NULL DEFAULT '',
  toname VARCHAR(100) NOT NULL DEFAULT '',
  createdname VARCHAR(50) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

CREATE TABLE c_transaction (
  transid INT AUTO_INCREMENT PRIMARY KEY,
  transcode VARCHAR(30) NOT NULL DEFAULT '',
  sjcode VARCHAR(30) NOT NULL DEFAULT '',
  transppn VARCHAR(1) NOT NULL DEFAULT 'F',
  transdate DATE NOT NULL,
  expdate DATE NOT NULL,
  transtype VARCHAR(10) NOT NULL DEFAULT '',
  custid VARCHAR(20) NOT NULL DEFAULT '',
  custname VARCHAR(100) NOT NULL DEFAULT '',
  pcname VARCHAR(100) NOT NULL DEFAULT '',
  transnoref VARCHAR(50) NOT NULL DEFAULT '',
  transtotal DECIMAL(18,2) NOT NULL DEFAULT 0,
  tppn DECIMAL(18,2) NOT NULL DEFAULT 0,
  transgtotal DECIMAL(18,2) NOT NULL DEFAULT 0,
  ttube INT NOT NULL DEFAULT 0,
  ttubemr INT NOT NULL DEFAULT 0,
  remarks VARCHAR(200) NOT NULL DEFAULT '',
  paymentbyid VARCHAR(20) NOT NULL DEFAULT '',
  paymentbyname VARCHAR(50) NOT NULL DEFAULT '',
  createdname VARCHAR(50) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

CREATE TABLE c_transactiondetail (
  id INT AUTO_INCREMENT PRIMARY KEY,
  transid INT NOT NULL,
  catid VARCHAR(20) NOT NULL DEFAULT '',
  catname VARCHAR(100) NOT NULL DEFAULT '',
  hasformula VARCHAR(1) NOT NULL DEFAULT 'F',
  qty DECIMAL(18,3) NOT NULL DEFAULT 0,
  metric VARCHAR(20) NOT NULL DEFAULT '',
  qtyremarks VARCHAR(200) NOT NULL DEFAULT '',
  sellprice DECIMAL(18,2) NOT NULL DEFAULT 0,
  buyprice DECIMAL(18,2) NOT NULL DEFAULT 0,
  discp DECIMAL(18,2) NOT NULL DEFAULT 0,
  discn DECIMAL(18,2) NOT NULL DEFAULT 0,
  subtotal DECIMAL(18,2) NOT NULL DEFAULT 0,
  total DECIMAL(18,2) NOT NULL DEFAULT 0,
  status VARCHAR(2) NOT NULL DEFAULT ''
);

-- The cylinders that went out with a sale.
CREATE TABLE c_transactionsj (
  id INT AUTO_INCREMENT PRIMARY KEY,
  transid INT NOT NULL,
  tubeid INT NOT NULL,
  tubeserial VARCHAR(30) NOT NULL DEFAULT '',
  tubeowner VARCHAR(100) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

-- Receivables of HUTANG sales.
CREATE TABLE d_artrans (
  id INT AUTO_INCREMENT PRIMARY KEY,
  transid INT NOT NULL,
  custid VARCHAR(20) NOT NULL DEFAULT '',
  custname VARCHAR(100) NOT NULL DEFAULT '',
  ardate DATE NOT NULL,
  total DECIMAL(18,2) NOT NULL DEFAULT 0,
  totalpaid DECIMAL(18,2) NOT NULL DEFAULT 0,
  arstatus VARCHAR(2) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

-- Money received: cash sales and paid receivables.
CREATE TABLE d_cashsyst (
  csid INT AUTO_INCREMENT PRIMARY KEY,
  csdate DATETIME NOT NULL,
  csname VARCHAR(200) NOT NULL DEFAULT '',
  csnoref VARCHAR(30) NOT NULL DEFAULT '',
  sourceid VARCHAR(20) NOT NULL DEFAULT '',
  sourcename VARCHAR(100) NOT NULL DEFAULT '',
  plid VARCHAR(20) NOT NULL DEFAULT '',
  plname VARCHAR(50) NOT NULL DEFAULT '',
  total DECIMAL(18,2) NOT NULL DEFAULT 0,
  createdname VARCHAR(50) NOT NULL DEFAULT '',
  status VARCHAR(2) NOT NULL DEFAULT ''
);

DELIMITER //

-- The invoice lines of a sale, with the columns of the invoice layout.
CREATE PROCEDURE procinvoice(IN p_transid VARCHAR(20))
BEGIN
  DECLARE v_div DECIMAL(10,4) DEFAULT (SELECT ifnull(max(miscval), 1.11) FROM y_misc WHERE miscname = 'taxdivided');
  DECLARE v_mul DECIMAL(10,4) DEFAULT (SELECT ifnull(max(miscval), 0.11) FROM y_misc WHERE miscname = 'taxmultiplied');
  SELECT a.transcode AS invcode, date_format(a.transdate, '%d/%m/%Y') AS invdate, a.transppn AS invppn,
         a.custname, b.catname AS itemname, b.metric AS itemmetric, b.qty AS itemqty,
         b.qtyremarks AS itemqtyremarks, b.sellprice AS itemprice, b.total AS itemsubtotal,
         (SELECT ifnull(group_concat(s.tubeserial ORDER BY s.tubeserial SEPARATOR ', '), '')
            FROM c_transactionsj s, t_tubelist t
           WHERE s.transid = a.transid AND t.tubeid = s.tubeid AND t.tubecatid = b.catid) AS itemserial,
         a.remarks AS invremarks, a.transgtotal AS invgtotal,
         if(a.transppn = 'T', round(a.transgtotal / v_div, 0), a.transgtotal) AS totaldpp,
         if(a.transppn = 'T', round(a.transgtotal / v_div * v_mul, 0), 0) AS totalppn,
         a.ttube AS ttabungbbs, a.ttubemr AS ttabungmr, b.hasformula
    FROM c_transaction a, c_transactiondetail b
   WHERE a.transid = b.transid AND a.transid = p_transid AND b.status = ''
   ORDER BY b.id;
END //

-- The delivery note of a sale: 'A' its item lines; 'B' the sale itself, already labelled.
CREATE PROCEDURE procsj(IN p_type VARCHAR(1), IN p_transid VARCHAR(20))
BEGIN
  IF p_type = 'A' THEN
    SELECT a.sjcode, a.transcode, date_format(a.transdate, '%d/%m/%Y') AS sjdate, a.custname,
           c.custaddress, b.catname AS itemname, b.qty AS itemqty, b.metric AS itemmetric,
           a.ttube, a.ttubemr, a.remarks
      FROM c_transaction a JOIN c_transactiondetail b ON a.transid = b.transid
      LEFT JOIN a_customer c ON c.custid = a.custid
     WHERE a.transid = p_transid AND b.status = ''
     ORDER BY b.id;
  ELSE
    SELECT a.sjcode, a.transcode, date_format(a.transdate, '%d/%m/%Y') AS sjdate, a.custname,
           c.custaddress, '' AS itemname, 0 AS itemqty, '' AS itemmetric,
           a.ttube, a.ttubemr, a.remarks, '' AS ttabungbbs
      FROM c_transaction a LEFT JOIN a_customer c ON c.custid = a.custid
     WHERE a.transid = p_transid;
  END IF;
END //

DELIMITER ;
