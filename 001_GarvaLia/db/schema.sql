-- MariaDB schema of the two databases GarvaLia reaches through the REST service: `sugarcrm` and `snapshotlogs`.
-- Only the tables and columns the program uses. Ids made by GenerateSugarID are 36-character GUIDs;
-- the case-insensitive collation matches the SQL that upper-cases a contact id before comparing it.
-- GetListOfFields names the database `SugarCRM`: the server needs lower_case_table_names=1 for that spelling to resolve.
DROP DATABASE IF EXISTS `sugarcrm`;
CREATE DATABASE `sugarcrm` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
DROP DATABASE IF EXISTS `snapshotlogs`;
CREATE DATABASE `snapshotlogs` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE `sugarcrm`;

-- core/versions
CREATE TABLE `gr_addon_versions` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `major` int, `minor` int,
  `revision` int, `build` int, `file_to_download` varchar(255), KEY (`name`));

-- users
CREATE TABLE `users` (`id` char(36) NOT NULL PRIMARY KEY, `user_name` varchar(255), `user_hash` varchar(255),
  `first_name` varchar(255), `status` varchar(255), `employee_status` varchar(255), `is_admin` tinyint(1) DEFAULT 0);
CREATE TABLE `users_cstm` (`id_c` char(36) NOT NULL PRIMARY KEY, `quaravoid_c` varchar(255));

-- accounts & contacts & corporations
CREATE TABLE `accounts` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `account_type` varchar(255), `billing_address_street` varchar(255), `billing_address_city` varchar(255),
  `billing_address_state` varchar(255), `billing_address_postalcode` varchar(255), `billing_address_country` varchar(255),
  `phone_office` varchar(255), `phone_fax` varchar(255), `phone_alternate` varchar(255), KEY (`name`));
CREATE TABLE `accounts_cstm` (`id_c` char(36) NOT NULL PRIMARY KEY, `reference_number_c` varchar(255), `is_customer_c` tinyint(1) DEFAULT 0,
  `phone_data_c` varchar(255), `phone_data_extension_c` varchar(255), `phone_mobile_c` varchar(255), `phone_mobile_name_c` varchar(255),
  `phone_pager_c` varchar(255), `phone_pager_name_c` varchar(255), `phone_alternate_name_c` varchar(255), `poller_id_c` varchar(255),
  `logmein_name_c` varchar(255), `logmein_password_c` varchar(255), `logmein_address_c` varchar(255), `ammyy_id_c` varchar(255),
  `ammyy_password_c` varchar(255), `teamviewer_id_c` varchar(255), `teamviewer_password_c` varchar(255), `anydeskid_c` varchar(255),
  `anydeskpassword_c` varchar(255), `ftp_logon_name_c` varchar(255), `ftp_logon_password_c` varchar(255),
  `internet_dns_c` varchar(255), `internet_dnss_c` varchar(255), `internet_dnsw_c` varchar(255),
  `internet_ip_address_c` varchar(255), `internet_ip_addresss_c` varchar(255), `internet_ip_addressw_c` varchar(255),
  `internet_logon_name_c` varchar(255), `internet_logon_names_c` varchar(255), `internet_logon_namew_c` varchar(255),
  `internet_logon_password_c` varchar(255), `internet_logon_passwords_c` varchar(255), `internet_logon_passwordw_c` varchar(255),
  `internet_domain_name_c` varchar(255), `internet_domain_names_c` varchar(255), `internet_domain_namew_c` varchar(255),
  `highspeed_internet_number_c` varchar(255), `highspeed_internet_numbers_c` varchar(255), `highspeed_internet_numberw_c` varchar(255),
  `internet_memo_c` text, `notes_c` text);
CREATE TABLE `contacts` (`id` char(36) NOT NULL PRIMARY KEY, `date_entered` datetime, `date_modified` datetime, `modified_user_id` varchar(36),
  `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0, `title` varchar(255), `first_name` varchar(255),
  `last_name` varchar(255), `phone_mobile` varchar(255), `phone_work` varchar(255), `phone_other` varchar(255), `phone_fax` varchar(255),
  `assistant_phone` varchar(255));
CREATE TABLE `contacts_cstm` (`id_c` char(36) NOT NULL PRIMARY KEY, `quaravoid_c` varchar(255), `phone_extention_c` varchar(255),
  `ammyy_id_c` varchar(255), `ammyy_password_c` varchar(255), `anydeskid_c` varchar(255), `anydeskpassword_c` varchar(255),
  `teamviewer_id_c` varchar(255), `teamviewer_password_c` varchar(255), `logmein_address_c` varchar(255), `logmein_name_c` varchar(255),
  `logmein_password_c` varchar(255), `vnc_logon_name_c` varchar(255), `vnc_logon_password_c` varchar(255), `vnc_port_c` varchar(255),
  `pcanywhere_domain_c` varchar(255), `pcanywhere_logon_name_c` varchar(255), `pcanywhere_logon_password_c` varchar(255),
  `pcanywhere_port_c` varchar(255), `pc_name_c` varchar(255), `pc_user_name_c` varchar(255), `pc_password_c` varchar(255),
  `windows_logon_name_c` varchar(255), `windows_logon_password_c` varchar(255), `email_domain_c` varchar(255),
  `email_logon_name_c` varchar(255), `email_logon_password_c` varchar(255), `email_address_alternate_c` varchar(255),
  `email_domain_alternate_c` varchar(255), `email_logonname_alternate_c` varchar(255), `email_logonpass_alternate_c` varchar(255),
  `internet_ip_address_c` varchar(255), `contact_ip_address_c` varchar(255), `defaultconnectiontype_c` varchar(255),
  `mac_address_c` varchar(255), `ip_phone_info_c` text, `use_account_ip_c` tinyint(1) DEFAULT 0,
  `monitor_c` tinyint(1) DEFAULT NULL); -- frmMikrotik_List lists the unset ones with `monitor_c` IS NULL
CREATE TABLE `accounts_contacts` (`id` char(36) NOT NULL PRIMARY KEY, `contact_id` varchar(36), `account_id` varchar(36),
  `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0, KEY (`contact_id`), KEY (`account_id`));
CREATE TABLE `email_addresses` (`id` char(36) NOT NULL PRIMARY KEY, `email_address` varchar(255), `email_address_caps` varchar(255),
  `invalid_email` tinyint(1) DEFAULT 0, `opt_out` tinyint(1) DEFAULT 0, `date_created` datetime, `date_modified` datetime,
  `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `email_addr_bean_rel` (`id` char(36) NOT NULL PRIMARY KEY, `email_address_id` varchar(36), `bean_id` varchar(36),
  `bean_module` varchar(255), `primary_address` tinyint(1) DEFAULT 0, `reply_to_address` tinyint(1) DEFAULT 0, `date_created` datetime,
  `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0, KEY (`bean_id`));
CREATE TABLE `gr_corporations` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `gr_corporations_accounts_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_corporations_accountsgr_corporations_ida` varchar(36),
  `gr_corporations_accountsaccounts_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  KEY (`gr_corporations_accountsgr_corporations_ida`), KEY (`gr_corporations_accountsaccounts_idb`));
CREATE TABLE `gr_miscellaneous` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `value_1` varchar(255), `value_2` varchar(255),
  `value_3` varchar(255), `date_entered` datetime, `date_modified` datetime, `modified_user_id` varchar(36), `created_by` varchar(36),
  `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `gr_miscellaneous_accounts_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_miscellaneous_accountsaccounts_ida` varchar(36),
  `gr_miscellaneous_accountsgr_miscellaneous_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0);

-- cases/entries/labour/items (case_number is given by the server: SaveCase never sends it and the code finds cases by it)
CREATE TABLE `cases` (`id` char(36) NOT NULL PRIMARY KEY, `case_number` int NOT NULL AUTO_INCREMENT UNIQUE, `name` varchar(255),
  `date_entered` datetime, `date_modified` datetime, `modified_user_id` varchar(36), `created_by` varchar(36),
  `deleted` tinyint(1) NOT NULL DEFAULT 0, `assigned_user_id` varchar(36), `account_id` varchar(36), `status` varchar(255),
  `priority` varchar(255), `state` varchar(255));
CREATE TABLE `cases_cstm` (`id_c` char(36) NOT NULL PRIMARY KEY, `who_called_c` varchar(255), `for_whom_c` varchar(255),
  `phone_number_c` varchar(255), `quaravoid_c` varchar(255), `fix_date_c` datetime, `gr_corporations_id_c` varchar(36),
  `printed_c` tinyint(1) DEFAULT 0, `printed_date_c` datetime, `fsr_number_c` varchar(255));
CREATE TABLE `accounts_cases` (`id` char(36) NOT NULL PRIMARY KEY, `account_id` varchar(36), `case_id` varchar(36),
  `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0, KEY (`account_id`), KEY (`case_id`));
CREATE TABLE `gr_entries` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36));
CREATE TABLE `gr_case_entries_cases_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_case_entries_casescases_ida` varchar(36),
  `gr_case_entries_casesgr_entries_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  KEY (`gr_case_entries_casescases_ida`), KEY (`gr_case_entries_casesgr_entries_idb`));
-- the same entries under the names used when gbOnNewSugarCRM is set
CREATE TABLE `gr_case_entry` LIKE `gr_entries`;
CREATE TABLE `gr_case_entry_cases_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_case_entry_casescases_ida` varchar(36),
  `gr_case_entry_casesgr_case_entry_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  KEY (`gr_case_entry_casescases_ida`), KEY (`gr_case_entry_casesgr_case_entry_idb`));
CREATE TABLE `gr_labour` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `deleted` tinyint(1) NOT NULL DEFAULT 0, `assigned_user_id` varchar(36),
  `datetime_start` datetime, `datetime_end` datetime, `no_charge` tinyint(1) DEFAULT 0, `reference` varchar(255));
CREATE TABLE `gr_case_labour_cases_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_case_labour_casescases_ida` varchar(36),
  `gr_case_labour_casesgr_labour_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  KEY (`gr_case_labour_casescases_ida`), KEY (`gr_case_labour_casesgr_labour_idb`));
CREATE TABLE `gr_items_case` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36), `hw_type` varchar(255), `make` varchar(255), `serialnumber1` varchar(255), `serialnumber2` varchar(255),
  `note` text, `quantity` decimal(26,6), `cost` decimal(26,6), `price` decimal(26,6));
CREATE TABLE `gr_items_case_cases_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_items_case_casescases_ida` varchar(36),
  `gr_items_case_casesgr_items_case_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  KEY (`gr_items_case_casescases_ida`), KEY (`gr_items_case_casesgr_items_case_idb`));

-- purchases/documents
CREATE TABLE `gr_purchases` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36), `account_id_c` varchar(36), `invoice_number` varchar(255), `order_date` datetime, `invoice_date` datetime,
  `reference` varchar(255), `SubTotal` decimal(26,6), `GSTValue` decimal(26,6), `PSTValue` decimal(26,6), `HSTValue` decimal(26,6),
  `Total` decimal(26,6), `GSTRate` decimal(26,6), `PSTRate` decimal(26,6), `HSTRate` decimal(26,6), `GSTPSTSelected` tinyint(1) DEFAULT 0);
CREATE TABLE `gr_items` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36), `type` varchar(255), `hw_type` varchar(255), `make` varchar(255), `serialnumber1` varchar(255),
  `serialnumber2` varchar(255), `note` text, `quantity` decimal(26,6), `cost` decimal(26,6), `price` decimal(26,6));
CREATE TABLE `gr_items_gr_purchases_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_items_gr_purchasesgr_purchases_ida` varchar(36),
  `gr_items_gr_purchasesgr_items_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  KEY (`gr_items_gr_purchasesgr_purchases_ida`), KEY (`gr_items_gr_purchasesgr_items_idb`));
CREATE TABLE `documents` (`id` char(36) NOT NULL PRIMARY KEY, `document_name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36), `doc_type` varchar(255), `active_date` date, `status_id` varchar(255), `document_revision_id` varchar(36));
CREATE TABLE `document_revisions` (`id` char(36) NOT NULL PRIMARY KEY, `document_id` varchar(36), `change_log` text, `doc_type` varchar(255),
  `filename` varchar(255), `file_ext` varchar(255), `file_mime_type` varchar(255), `revision` varchar(255), `date_entered` datetime,
  `date_modified` datetime, `created_by` varchar(36), `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `gr_purchases_documents_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_purchases_documentsgr_purchases_ida` varchar(36),
  `gr_purchases_documentsdocuments_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  KEY (`gr_purchases_documentsgr_purchases_ida`));

-- trackers
CREATE TABLE `gr_traker` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `start_date` date, `expiration_date` date, `account_id_c` varchar(36), `account_id1_c` varchar(36), `acase_id_c` varchar(36),
  `gr_purchases_id_c` varchar(36), `active` tinyint(1) DEFAULT 0, `entry_type` varchar(255));

-- tasks
CREATE TABLE `tasks` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36), `status` varchar(255), `priority` varchar(255), `date_start_flag` tinyint(1) DEFAULT 0,
  `date_start` datetime, `date_due_flag` tinyint(1) DEFAULT 0, `date_due` datetime, `parent_id` varchar(36), `contact_id` varchar(36));
CREATE TABLE `tasks_cstm` (`id_c` char(36) NOT NULL PRIMARY KEY, `order_number_c` int, `reminder_c` tinyint(1) DEFAULT 0,
  `reminder_seen_c` tinyint(1) DEFAULT 0, `reminder_date_c` datetime);

-- esxi
CREATE TABLE `gr_esx_server` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `ip_address` varchar(255), `model` varchar(255),
  `version` varchar(255), `cpu_name` varchar(255), `socket_cores` varchar(255), `total_cores` varchar(255), `memory` varchar(255),
  `uuid` varchar(255));
CREATE TABLE `gr_esx_server_accounts_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_esx_server_accountsaccounts_ida` varchar(36),
  `gr_esx_server_accountsgr_esx_server_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `gr_esx_vm` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `heartbeat` varchar(255), `overall` varchar(255),
  `config_stat` varchar(255), `operating_system` varchar(255), `memory` varchar(255), `cpu_cores` varchar(255), `snapshot` varchar(255),
  `pwr` varchar(255), `tools` varchar(255), `uuid` varchar(255));
CREATE TABLE `gr_esx_vm_gr_esx_server_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_esx_vm_gr_esx_servergr_esx_server_ida` varchar(36),
  `gr_esx_vm_gr_esx_servergr_esx_vm_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `gr_esx_datastore` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `datastore_id` varchar(255), `type` varchar(255),
  `health` varchar(255), `capacity` varchar(255), `free` varchar(255), `unused` varchar(255), `lastupdate` datetime);
CREATE TABLE `gr_esx_datastore_gr_esx_server_c` (`id` char(36) NOT NULL PRIMARY KEY,
  `gr_esx_datastore_gr_esx_servergr_esx_server_ida` varchar(36), `gr_esx_datastore_gr_esx_servergr_esx_datastore_idb` varchar(36),
  `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `gr_esx_sensors` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `type` varchar(255), `health` varchar(255),
  `value` varchar(255));
CREATE TABLE `gr_esx_sensors_gr_esx_server_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_esx_sensors_gr_esx_servergr_esx_server_ida` varchar(36),
  `gr_esx_sensors_gr_esx_servergr_esx_sensors_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0);

-- mikrotik: the router fields live on gr_stations (mikrotik_*) and on contacts_cstm (monitor_c); no table of its own

-- stations (the collector writes what the station screen shows; ilo_last_read holds its "date, result" text)
CREATE TABLE `gr_stations` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `deleted` tinyint(1) NOT NULL DEFAULT 0, `account_id_c` varchar(36),
  `anydesk_id` varchar(255), `up_time` varchar(255), `last_checked_in` datetime, `running_version` varchar(255),
  `operating_system` varchar(255), `windows_key` varchar(255), `hard_drives` text, `process_monitor` text, `services_monitor` text,
  `ilo_result` text, `ilo_last_read` varchar(255), `sfc_result` text, `sfc_run` tinyint(1) DEFAULT 0, `sfc_hour` varchar(255),
  `sfc_minute` varchar(255), `sfc_lastrun` datetime, `always_on` tinyint(1) DEFAULT 0, `monitor_this_station` tinyint(1) DEFAULT 0,
  `send_to_station` tinyint(1) DEFAULT 0, `reboot_day` int, `reboot_time` int, `mikrotik_lastread` datetime,
  `mikrotik_model` varchar(255), `mikrotik_remoterequest` varchar(255), `mikrotik_ipservice` text,
  `config_friendly_name` varchar(255), `config_anydesk_auto_update` int, `config_anydesk_update` int, `config_hard_drives` text,
  `config_hd_auto_clear` int, `config_hd_find_drives_auto` int, `config_ilo_read` tinyint(1) DEFAULT 0, `config_ilo_url` varchar(255),
  `config_ilo_user` varchar(255), `config_ilo_password` varchar(255), `config_ilo_version` int, `config_process_monitor` text,
  `config_services_to_monitor` text, `config_services_interval` int, `config_report_to_server_every` int, `config_wu_control` int,
  `config_wu_day` int, `config_wu_time` int, `station_local_id` varchar(255),
  `computer_name` varchar(255), `manufacturer` varchar(255), `computer_model` varchar(255), `os_version` varchar(255),
  `system_type` varchar(255), `cpu_name` varchar(255), `cpu_identifier` varchar(255), `cpu_speed` varchar(255),
  `total_memory` varchar(255), `free_memory` varchar(255), `up_time_in_seconds` varchar(255), `office_version` varchar(255),
  `office_key` varchar(255), `anydesk_name` varchar(255), `anydesk_version` varchar(255), `internal_ip` varchar(255),
  `external_ip` varchar(255), `isp_name` varchar(255), `isp_city` varchar(255), `location` varchar(255),
  `internet_speed` varchar(255), `active_sessions` text, `description` text, `windows_update_log` text,
  `mikrotik_firmware` varchar(255), `mikrotik_serialnumber` varchar(255), `mikrotik_externalip` varchar(255),
  `mikrotik_cloud` varchar(255));
CREATE TABLE `gr_stations_accounts_c` (`id` char(36) NOT NULL PRIMARY KEY, `gr_stations_accountsaccounts_ida` varchar(36),
  `gr_stations_accountsgr_stations_idb` varchar(36), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  KEY (`gr_stations_accountsgr_stations_idb`));

-- phone systems (last_reboot and uptime hold what a device page or the editor's text box gives)
CREATE TABLE `gr_phone_system` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36), `account_id_c` varchar(36), `observe` tinyint(1) DEFAULT 0, `model` varchar(255),
  `system_type` varchar(255), `fqdn` varchar(255), `external_ip` varchar(255), `internal_ip` varchar(255), `url` varchar(255),
  `user_name` varchar(255), `user_password` varchar(255), `serial_number` varchar(255), `mac_address` varchar(255),
  `last_reboot` varchar(255), `uptime` varchar(255), `firmware_vesion` varchar(255), `build_version` varchar(255));
CREATE TABLE `gr_phone_extensions` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `first_name` varchar(255), `last_name` varchar(255), `model` varchar(255), `location` varchar(255), `ip_address` varchar(255),
  `mac_address` varchar(255), `fixed_ip` tinyint(1) DEFAULT 0, `required` tinyint(1) DEFAULT 0, `last_seen` datetime);
CREATE TABLE `gr_phone_trunks` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `deleted` tinyint(1) NOT NULL DEFAULT 0, `connection_status` varchar(255),
  `voip_provider` varchar(255), `required` tinyint(1) DEFAULT 0, `user_name` varchar(255), `user_password` varchar(255));
CREATE TABLE `gr_phone_system_gr_phone_extensions_c` (`id` char(36) NOT NULL PRIMARY KEY,
  `gr_phone_system_gr_phone_extensionsgr_phone_system_ida` varchar(36), `gr_phone_system_gr_phone_extensionsgr_phone_extensions_idb` varchar(36),
  `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `gr_phone_system_gr_phone_trunks_c` (`id` char(36) NOT NULL PRIMARY KEY,
  `gr_phone_system_gr_phone_trunksgr_phone_system_ida` varchar(36), `gr_phone_system_gr_phone_trunksgr_phone_trunks_idb` varchar(36),
  `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0);

-- voip (a call record imported twice is refused, which frmVoipDownload marks "NoDupes")
CREATE TABLE `gr_voip_accounts` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36), `provider` int, `protocol` varchar(255), `authentication_type` varchar(255), `billing_type` varchar(255),
  `monthly_fee` decimal(26,6), `currency_id` varchar(36), `rate` decimal(26,6), `next_billing` date, `purchase_date` date,
  `user_name` varchar(255), `reference` varchar(255), `account_id_c` varchar(36), `active_did` tinyint(1) DEFAULT 0);
CREATE TABLE `gr_voip_transactions` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36), `transacation_date` datetime, `related_account` varchar(255), `source` varchar(255),
  `destination` varchar(255), `duration` varchar(255), `seconds` int, `rate` decimal(26,6), `total` decimal(26,6),
  UNIQUE KEY `call_record` (`transacation_date`, `source`(100), `destination`(100)));
CREATE TABLE `gr_voip_accounts_gr_voip_transactions_c` (`id` char(36) NOT NULL PRIMARY KEY,
  `gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida` varchar(36), `gr_voip_accounts_gr_voip_transactionsgr_voip_transactions_idb` varchar(36),
  `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  KEY (`gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida`), KEY (`gr_voip_accounts_gr_voip_transactionsgr_voip_transactions_idb`));

-- calls & dial-as
CREATE TABLE `calls` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `assigned_user_id` varchar(36), `duration_hours` int, `duration_minutes` int, `date_start` datetime, `date_end` datetime,
  `parent_type` varchar(255), `parent_id` varchar(36), `status` varchar(255), `direction` varchar(255), `reminder_time` int,
  `email_reminder_time` int, `email_reminder_sent` tinyint(1) DEFAULT 0, `repeat_interval` int);
CREATE TABLE `calls_cstm` (`id_c` char(36) NOT NULL PRIMARY KEY, `quaravoid_c` varchar(255), `dialas_c` varchar(255));
CREATE TABLE `calls_users` (`id` char(36) NOT NULL PRIMARY KEY, `call_id` varchar(36), `user_id` varchar(36), `required` tinyint(1) DEFAULT 0,
  `accept_status` varchar(255), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `calls_contacts` (`id` char(36) NOT NULL PRIMARY KEY, `call_id` varchar(36), `contact_id` varchar(36), `required` tinyint(1) DEFAULT 0,
  `accept_status` varchar(255), `date_modified` datetime, `deleted` tinyint(1) NOT NULL DEFAULT 0);
CREATE TABLE `gr_dial_as` (`id` char(36) NOT NULL PRIMARY KEY, `name` varchar(255), `date_entered` datetime, `date_modified` datetime,
  `modified_user_id` varchar(36), `created_by` varchar(36), `description` text, `deleted` tinyint(1) NOT NULL DEFAULT 0,
  `dial_as` varchar(255), `account_id_c` varchar(36), KEY (`name`));

-- backups (snapshotlogs): sites and their log entries, written by the backup program on each station
USE `snapshotlogs`;
CREATE TABLE `tblsites` (`ID` int NOT NULL AUTO_INCREMENT PRIMARY KEY, `SiteName` varchar(255), `PcName` varchar(255),
  `ObserveSite` tinyint(1) DEFAULT 0, `LastUpdated` datetime, `VmWareSave` tinyint(1) DEFAULT 0, `LoaderVersion` varchar(255),
  `SourceDrives` varchar(255), `TargetFolder` varchar(255), `MapDrive` tinyint(1) DEFAULT 0, `MapDriveLetter` varchar(255),
  `MapDrivePath` varchar(255), `MirrorEnable` tinyint(1) DEFAULT 0, `MirrorTarget` varchar(255), `MirrorClearOnFull` tinyint(1) DEFAULT 0,
  `ServiceAsSystem` tinyint(1) DEFAULT 0, `ServiceUserName` varchar(255), `UpdateMinute` int, `UseVSS` tinyint(1) DEFAULT 0);
CREATE TABLE `tblentries` (`ID` int NOT NULL AUTO_INCREMENT PRIMARY KEY, `tblSites_id` int, `DateCreated` datetime,
  `BackupResult` varchar(255), `MirrorResult` varchar(255), `BackupSet` varchar(255), `BackupType` varchar(255), `ExpiresOn` datetime,
  `LoaderVersion` varchar(255), `BackupLog` text, KEY (`tblSites_id`, `DateCreated`));

-- seed: the one user. The plain password 'admin' (user_hash = MD5('admin')) is for the local stand-in only.
INSERT INTO `sugarcrm`.`users` (`id`, `user_name`, `user_hash`, `first_name`, `status`, `employee_status`, `is_admin`)
  VALUES ('1', 'admin', '21232f297a57a5a743894a0e4a801fc3', 'Admin', 'Active', 'Active', 1);
