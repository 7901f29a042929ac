-- Creates the CyrofenQuotationSystem database. The setup runs this file against master, and
-- later runs it once more against the new database, where it does nothing.
-- The enterprise setup swaps the two preset file paths below for the ones the user chose,
-- so both must stay exactly as they are. Tables and seed rows are in the other file.
IF DB_ID('CyrofenQuotationSystem') IS NULL
CREATE DATABASE [CyrofenQuotationSystem]
ON (NAME = 'CyrofenQuotationSystem', FILENAME = 'C:\Program Files (x86)\Microsoft SQL Server\MSSQL.1\MSSQL\DATA\CyrofenQuotationSystem.mdf')
LOG ON (NAME = 'CyrofenQuotationSystem_log', FILENAME = 'C:\Program Files (x86)\Microsoft SQL Server\MSSQL.1\MSSQL\DATA\CyrofenQuotationSystem.ldf')
GO
