CREATE DATABASE IF NOT EXISTS customer_vb CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'customer_vb'@'localhost' IDENTIFIED BY 'customer_vb';
GRANT ALL ON customer_vb.* TO 'customer_vb'@'localhost';
CREATE TABLE IF NOT EXISTS customer_vb.tbl_customer (
    customer_id INT AUTO_INCREMENT PRIMARY KEY,
    customer_name VARCHAR(100) NOT NULL CHECK (customer_name <> ''),
    customer_kana VARCHAR(100)
);
