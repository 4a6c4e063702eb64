-- frmMain's tables and sample data. Load: mysql < src/schema.sql
CREATE DATABASE xgshop;
USE xgshop;
CREATE TABLE dept (dept_id VARCHAR(20) PRIMARY KEY, dept_name VARCHAR(50));
CREATE TABLE customer (kh_id VARCHAR(20) PRIMARY KEY, kh_name VARCHAR(50));
CREATE TABLE salesman (man_id VARCHAR(20) PRIMARY KEY, man_name VARCHAR(50));
CREATE TABLE area (area_id VARCHAR(20) PRIMARY KEY, area_name VARCHAR(50));
CREATE TABLE product (product_code VARCHAR(20) PRIMARY KEY, product_name VARCHAR(50),
  product_model VARCHAR(50), product_unit VARCHAR(10), sale_price DECIMAL(12,2));
CREATE TABLE request (request_no INT AUTO_INCREMENT PRIMARY KEY, dept_id VARCHAR(20),
  kh_id VARCHAR(20), request_date DATE, delivery_date DATE, sk_date DATE, dd_man VARCHAR(20),
  dd_man_tel VARCHAR(30), sk_type VARCHAR(20), area_id VARCHAR(20), bill_type VARCHAR(20),
  sk_pj VARCHAR(20), request_flag VARCHAR(20), order_no VARCHAR(30), address VARCHAR(100),
  contact_person VARCHAR(30), tel VARCHAR(30), memo VARCHAR(200), total_amount DECIMAL(12,2),
  total_money DECIMAL(12,2), zdzk DECIMAL(12,2), kp_money DECIMAL(12,2));
CREATE TABLE request_detail (request_no INT, product_code VARCHAR(20),
  amount DECIMAL(12,2), price DECIMAL(12,2), money DECIMAL(12,2), zkl DECIMAL(6,2));
INSERT INTO dept VALUES ('01', '总店'), ('02', '东门店');
INSERT INTO customer VALUES ('K01', '华强商行'), ('K02', '联合超市');
INSERT INTO salesman VALUES ('Y01', '张伟'), ('Y02', '李娜');
INSERT INTO area VALUES ('A01', '华南'), ('A02', '华东');
INSERT INTO product VALUES ('P001', '保温杯', 'BW-500', '个', 50.00),
  ('P002', '电水壶', 'DS-17', '台', 120.00);
